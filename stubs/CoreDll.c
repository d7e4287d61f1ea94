/* Stand-in for the Windows CE kernel's CoreDll.dll, which can't be had here.
   Only KernelIoControl with IOCTL_HAL_GET_DEVICEID, the one call the program makes: it answers
   with a DEVICE_ID structure built from this machine's own identity (/etc/machine-id, else the
   host name), so the program's device check sees this machine, which is not on its list.
   Built as libCoreDll.so beside WELVINIX.exe, where Mono finds it for "CoreDll.dll". */
#include <errno.h>
#include <stdio.h>
#include <string.h>
#include <unistd.h>

#define IOCTL_HAL_GET_DEVICEID ((0x101 << 16) | (21 << 2))
#define ERROR_NOT_SUPPORTED 50
#define ERROR_INSUFFICIENT_BUFFER 122
#define HEADER 20

static int machine_id(unsigned char *id, int max)
{
    char text[128] = "";
    int n = 0;
    unsigned int b;
    FILE *f = fopen("/etc/machine-id", "r");
    if (f) {
        if (!fgets(text, sizeof text, f)) text[0] = 0;
        fclose(f);
    }
    while (n < max && sscanf(text + 2 * n, "%2x", &b) == 1) id[n++] = (unsigned char)b;
    if (n == 0) {
        gethostname(text, sizeof text);
        n = (int)strnlen(text, max);
        memcpy(id, text, n);
    }
    return n;
}

static void put32(unsigned char *p, int v) { memcpy(p, &v, 4); }

int KernelIoControl(int code, void *in, int insize, unsigned char *out, int outsize, int *returned)
{
    unsigned char id[64];
    int n, preset, platform, size;
    (void)in; (void)insize;
    if (code != IOCTL_HAL_GET_DEVICEID) { errno = ERROR_NOT_SUPPORTED; return 0; }
    n = machine_id(id, sizeof id);
    platform = n > 6 ? 6 : n / 2;
    preset = n - platform;
    size = HEADER + n;
    if (outsize < size) {
        if (outsize >= 4) put32(out, size);
        errno = ERROR_INSUFFICIENT_BUFFER;
        return 0;
    }
    put32(out, size);
    put32(out + 4, HEADER);
    put32(out + 8, preset);
    put32(out + 12, HEADER + preset);
    put32(out + 16, platform);
    memcpy(out + HEADER, id, n);
    if (returned) *returned = size;
    return 1;
}
