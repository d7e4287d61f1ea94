Imports System.Collections.Generic
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a database made by the program's own import of the sample file, and a
''' timer that answers the message boxes and modal screens that the code opens.
''' </summary>
Public Module Apoio
    ''' <summary>Texts of the message boxes answered since the last Responder.</summary>
    Public Mensagens As New List(Of String)
    ''' <summary>Types of the modal screens closed since the last Responder.</summary>
    Public Telas As New List(Of String)
    Private Respostas As New Queue(Of Object)
    Private WithEvents Relogio As New Timer With {.Interval = 50}
    Private Modelo As String

    ''' <summary>
    ''' Queues the answers: a DialogResult for a message box, an Action(Of Form) for a modal screen.
    ''' A box with no answer queued gets Yes; a screen with none is closed.
    ''' </summary>
    Public Sub Responder(ByVal ParamArray respostas() As Object)
        Mensagens.Clear()
        Telas.Clear()
        Apoio.Respostas = New Queue(Of Object)(respostas)
        Relogio.Start()
    End Sub

    Private Sub Relogio_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Relogio.Tick
        Dim abertas = Application.OpenForms
        If abertas.Count = 0 Then Exit Sub
        Dim f As Form = abertas(abertas.Count - 1)
        If Not f.Modal OrElse Not f.Visible OrElse f.Tag Is "respondida" Then Exit Sub
        f.Tag = "respondida"
        Dim resposta As Object = If(Respostas.Count > 0, Respostas.Dequeue(), Nothing)
        Dim texto As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If texto IsNot Nothing Then
            Mensagens.Add(CStr(texto.GetValue(f)))
            f.DialogResult = If(resposta, DialogResult.Yes)
        Else
            Telas.Add(f.GetType().Name)
            ' Run from the screen's own loop, not inside Tick, so the boxes and screens it opens are
            ' answered too; the mark is taken off so a screen shown again is answered again.
            f.BeginInvoke(New MethodInvoker(Sub()
                                                If TypeOf resposta Is Action(Of Form) Then CType(resposta, Action(Of Form))(f)
                                                f.Close()
                                                f.Tag = Nothing
                                            End Sub))
        End If
    End Sub

    ''' <summary>
    ''' Connects cls to a new copy of a database imported once from the sample file by
    ''' cls.Importar_OS, as frmImpor does.
    ''' </summary>
    Public Sub NovoBanco()
        cls.Desconecta_Banco()
        If Modelo Is Nothing Then
            Modelo = Path.Combine(Path.GetTempPath(), "WELVINIX_modelo_" & Guid.NewGuid().ToString("N") & ".sdf")
            cls.vBanco = Modelo
            Responder()
            If Not cls.Importar_OS(New ProgressBar, New Label, New Button With {.Text = "Importar"}, cls.AppPath & "\SOLLAVIK_IMPORT.DAT") Then
                Throw New Exception(String.Join(" | ", Mensagens))
            End If
            cls.Desconecta_Banco()
        End If
        cls.vBanco = Path.Combine(Path.GetTempPath(), "WELVINIX_" & Guid.NewGuid().ToString("N") & ".sdf")
        File.Copy(Modelo, cls.vBanco)
        cls.Conecta_Banco()
        ReUSUARIO = "JOS"
        ReFUNCIONARIO = "1001"
        Responder()
    End Sub

    ''' <summary>Runs a statement on the test's database, as another screen would have recorded it.</summary>
    Public Sub Gravar(ByVal sql As String)
        Dim cmd As New SqlServerCe.SqlCeCommand(sql, cls.vCN)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>Runs a query on the test's database and returns its first value.</summary>
    Public Function Valor(ByVal sql As String) As Object
        Dim cmd As New SqlServerCe.SqlCeCommand(sql, cls.vCN)
        Dim r = cmd.ExecuteReader()
        Valor = If(r.Read(), r(0), Nothing)
        r.Close()
    End Function

    ''' <summary>Raises the control's Click, as a tap does.</summary>
    Public Sub Clicar(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Raises the control's DoubleClick, as a double tap does.</summary>
    Public Sub ClicarDuasVezes(ByVal c As Control)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The grid's rows as text, cells joined by "|".</summary>
    Public Function Linhas(ByVal grade As DataGrid) As List(Of String)
        Dim t As DataTable = If(TypeOf grade.DataSource Is DataTable, grade.DataSource, Nothing)
        Linhas = New List(Of String)
        For Each r As DataRow In t.Rows
            Linhas.Add(String.Join("|", Array.ConvertAll(r.ItemArray, Function(o) o.ToString.Trim)))
        Next
    End Function
End Module
