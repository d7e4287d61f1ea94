Option Explicit On 
Imports System.Data
Imports System.Data.SqlServerCe
Imports System.Collections
Imports System.ComponentModel
Imports System.IO
Imports System.Drawing
Imports System.Text
Imports System.Windows.Forms
Imports System.Globalization.CultureInfo
Imports System.Runtime.InteropServices
Imports System.Reflection

''' <summary>
''' Keeps one SQL Server Compact connection (vCN) and one command (vCmd) that most methods below
''' share: queries, inserts, updates, export and import all overwrite vCmd.CommandText and usually
''' vCmd.Parameters, so a method must set both before running and must not expect them to survive a
''' call to another member. Verifica_Login is the exception and builds its own commands on cls.vCN.
''' </summary>
Public Class clsSOLLAVIK
    ''' <summary>
    ''' When True, GetDeviceID treats the device-ID call as successful whatever it returns; the call
    ''' itself still runs, because Or evaluates both sides.
    ''' </summary>
    Public bEmulador As Boolean = False

    ' sqlcecompact properties
    Public vBanco As String
    Public vCN As New SqlCeConnection
    ''' <summary>
    ''' Shared command; parameters added by one method stay attached until another method clears
    ''' them, so a statement run without clearing carries whatever the previous call left.
    ''' </summary>
    Public vCmd As New SqlCeCommand
    ''' <summary>
    ''' Set only by Conecta_Banco on a successful Open and cleared by Desconecta_Banco; Contar,
    ''' Exportar_OS and old_Verifica_Login consult it.
    ''' </summary>
    Public vConectado As Boolean
    ''' <summary>
    ''' Reader reused by every section of Exportar_Dados; each section closes it before the next
    ''' ExecuteReader.
    ''' </summary>
    Private Reader As SqlCeDataReader
    ''' <summary>
    ''' Statement text that Executa_SQL runs: callers assign it first and then call Executa_SQL.
    ''' Methods that declare a local sSql leave this field unchanged.
    ''' </summary>
    Private sSql As String
    ''' <summary>
    ''' Creates an empty database at vBanco; Importar_OS calls it only when that file does not exist
    ''' yet.
    ''' </summary>
    Public Sub Cria_Banco()
        Dim d As New SqlCeEngine
        d.LocalConnectionString = "Data Source=" & vBanco
        d.CreateDatabase()
    End Sub
    ''' <summary>
    ''' Does nothing when already connected or when the file at vBanco is missing; in the second
    ''' case vConectado stays False and no message is shown.
    ''' </summary>
    Public Sub Conecta_Banco()
        If Not vConectado And File.Exists(vBanco) Then
            vCN.ConnectionString = "Data Source=" & vBanco
            Try
                ' Any failure to open is reported as the connection being held by another
                ' application, whatever the real cause was.
                vCN.Open()
                ' The shared command is bound only after Open succeeds, so a failed connect leaves
                ' vCmd on its previous connection, if any.
                vCmd.Connection = vCN
                vConectado = True
            Catch ex As Exception
                MsgBox("CONEXÃO ABERTA POR OUTRA APLICAÇÃO", MsgBoxStyle.Critical)
                vConectado = False
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Runs sSql as a non-query, with par read as a 1-based array: index 0 is ignored and binding
    ''' stops at the first Nothing. For example, Insere_Materiais fills par(1) to par(5) of a
    ''' par(99) array, so five parameters are bound and the loop exits at par(6).
    ''' </summary>
    Public Sub Executa_SQL(Optional ByVal par() As SqlCeParameter = Nothing)
        Dim t1 As Integer
        Dim p As SqlCeParameter

        vCmd.CommandText = sSql
        ' With no array passed, the parameters already on vCmd are kept rather than cleared.
        If Not (par Is Nothing) Then
            vCmd.Parameters.Clear()
            For t1 = 1 To par.Length
                p = par(t1)
                If p Is Nothing Then
                    Exit For
                End If
                vCmd.Parameters.Add(p)
            Next
        End If
        Try
            vCmd.ExecuteNonQuery()
        Catch ex As SqlCeException
            MsgBox(ex.Errors(0).Message + vbLf & sSql, MsgBoxStyle.Critical, "Erro")
        End Try
    End Sub
    ''' <summary>
    ''' vConectado is reset even if Close throws, so a later Conecta_Banco will try to open again.
    ''' </summary>
    Public Sub Desconecta_Banco()
        Try
            vCN.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro")
        End Try
        vConectado = False
    End Sub
    ''' <summary>
    ''' Works with SOLLAVIK_EXPORT.DAT by relative name and only deletes it after a Yes answer; it
    ''' never creates the file. Exportar_Dados writes to SOLLAVIK_EXPORT.TXT under AppPath instead.
    ''' </summary>
    Public Sub Cria_Exportacao()
        Dim sFile As String
        Dim fiArquivo As FileInfo

        sFile = "SOLLAVIK_EXPORT.DAT"
        fiArquivo = New FileInfo(sFile)
        If fiArquivo.Exists = True Then
            If MsgBox("Arquivo de Dados para exportação já existente. Deseja Sobrescrever?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exportar") = MsgBoxResult.Yes Then
                fiArquivo.Delete()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Points vBanco at WELVINIX.sdf in the application folder and closes the connection before
    ''' deleting, since the open connection holds the file. After this, Conecta_Banco does nothing
    ''' until the file exists again, and Importar_OS recreates it.
    ''' </summary>
    Public Sub Deleta_Database()

        vBanco = cls.AppPath & "\WELVINIX.sdf"
        Desconecta_Banco()
        Try
            File.Delete(vBanco)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro")
        End Try
    End Sub
    ''' <summary>
    ''' Returns every SMIOS2P row with grid-friendly column headers. CONVERT style 3 renders the
    ''' date as dd/mm/yy in an 8-character NCHAR. ID is included so Altera_Materiais and
    ''' Exclui_Materiais can target a row. Errors are not caught here.
    ''' </summary>
    Public Function Rec_Dados_DS_MT() As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        sSql = "Select OS_CODIGO ""OS"", MT_CODIGO ""Material"", CONVERT(NCHAR(8),OS_MT_DT_R,3) ""Data"", OS_MT_Q_R ""Qtde"", OS_MT_REQ ""Req"", ID from SMIOS2P"
        vCmd.CommandText = sSql
        da.SelectCommand = vCmd
        da.Fill(ds, "SMIOS2P")
        Return ds
    End Function
    ''' <summary>
    ''' The second column concatenates code and title, giving display text such as "code - title"
    ''' while VI_CODIGO stays the value.
    ''' </summary>
    Public Function Rec_Dados_DS_VI() As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        sSql = "Select VI_CODIGO ""VI_CODIGO"",VI_CODIGO+' - '+VI_TITULO ""VI_TITULO"" FROM SMIVI"
        vCmd.CommandText = sSql
        da.SelectCommand = vCmd
        da.Fill(ds, "SMIVI")
        Return ds
    End Function
    ''' <summary>
    ''' Lists requested materials for the order held in OS_CODIGO joined to their titles; a material
    ''' with no SMIMT row is left out by the join in the WHERE clause.
    ''' </summary>
    Public Function Rec_Dados_DS_OS2P() As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        sSql = "Select OS2P.MT_CODIGO ""Material"",MT.MT_TITULO ""Título"",OS2P.OS_MT_Q_R ""Qtde"",OS2P.OS_MT_REQ ""Req"" from SMIOS2P OS2P,SMIMT MT WHERE OS2P.OS_CODIGO=@OS_CODIGO AND MT.MT_CODIGO=OS2P.MT_CODIGO"
        vCmd.CommandText = sSql
        vCmd.Parameters.Clear()
        vCmd.Parameters.Add(New SqlCeParameter("@OS_CODIGO", OS_CODIGO))
        da.SelectCommand = vCmd
        da.Fill(ds, "SMIOS2P")
        Return ds
    End Function
    ''' <summary>
    ''' Runs the same query, table name and parameter as Rec_Dados_DS_OS2: planned and real
    ''' quantities for the order in OS_CODIGO.
    ''' </summary>
    Public Function Rec_Dados_DS_MT1() As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        sSql = "Select OS2.MT_CODIGO ""Material"",MT.MT_TITULO ""Título"",OS2.OS_MT_Q_P ""Prev."",OS2.OS_MT_Q_R ""Real."",OS2.OS_MT_REQ ""Req"" from SMIOS2 OS2,SMIMT MT WHERE OS2.OS_CODIGO=@OS_CODIGO AND MT.MT_CODIGO=OS2.MT_CODIGO"
        vCmd.CommandText = sSql
        vCmd.Parameters.Clear()
        vCmd.Parameters.Add(New SqlCeParameter("@OS_CODIGO", OS_CODIGO))
        da.SelectCommand = vCmd
        da.Fill(ds, "SMIOS2")
        Return ds
    End Function
    Public Function Rec_Dados_DS_OS2() As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        sSql = "Select OS2.MT_CODIGO ""Material"",MT.MT_TITULO ""Título"",OS2.OS_MT_Q_P ""Prev."",OS2.OS_MT_Q_R ""Real."",OS2.OS_MT_REQ ""Req"" from SMIOS2 OS2,SMIMT MT WHERE OS2.OS_CODIGO=@OS_CODIGO AND MT.MT_CODIGO=OS2.MT_CODIGO"
        vCmd.CommandText = sSql
        vCmd.Parameters.Clear()
        vCmd.Parameters.Add(New SqlCeParameter("@OS_CODIGO", OS_CODIGO))
        da.SelectCommand = vCmd
        da.Fill(ds, "SMIOS2")
        Return ds
    End Function
    ''' <summary>
    ''' Labour entries of the order in OS_CODIGO with the employee name and activity-type
    ''' description. On a SQL error the message is shown and the empty or partly filled DataSet is
    ''' still returned.
    ''' </summary>
    Public Function Rec_Dados_DS_OSA() As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        sSql = "SELECT AP.OS_DATA ""Data"",FN.FN_NOME ""Func"",TA.TA_DESCRIC ""Tipo"",AP.OS_AP_INI ""Início"",AP.OS_AP_FIM ""Fim"" "
        sSql = sSql & "FROM SMIOSAP AP,SMIFN FN,SMITA TA "
        sSql = sSql & "WHERE AP.OS_CODIGO=@OS_CODIGO "
        sSql = sSql & "AND FN.FN_CODIGO=AP.FN_CODIGO "
        sSql = sSql & "AND TA.TA_CODIGO=AP.TA_CODIGO "
        vCmd.CommandText = sSql
        vCmd.Parameters.Clear()
        vCmd.Parameters.Add(New SqlCeParameter("@OS_CODIGO", OS_CODIGO))
        Try
            da.SelectCommand = vCmd
            da.Fill(ds, "SMIOSAP")
        Catch ex As SqlCeException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro")
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' The local sSql shadows the field, so this query does not change what Executa_SQL would run
    ''' next.
    ''' </summary>
    Public Function Rec_Dados_DS_MP() As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet
        Dim sSql As String

        sSql = "Select OS_EQ_DESC ""Máquina"", OS_EQ_QTDE ""Qtde"", OS_EQ_DATA ""Data"", OS_EQ_INIC ""Início"", OS_EQ_DURA ""Duração"" from SMIOS7 WHERE OS_CODIGO=@OS_CODIGO"
        vCmd.CommandText = sSql
        vCmd.Parameters.Clear()
        vCmd.Parameters.Add(New SqlCeParameter("@OS_CODIGO", OS_CODIGO))
        da.SelectCommand = vCmd
        da.Fill(ds, "SMIOS7")
        Return ds
    End Function
    ''' <summary>
    ''' Splits a 4-character HHMM duration into HH:MM, so "0130" is shown as "01:30". Any exception
    ''' is shown and the DataSet is returned anyway.
    ''' </summary>
    Public Function Rec_Dados_DS_T() As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        Try
            sSql = "Select TR_NUM ""Núm."",TR_TITULO ""Título"",SUBSTRING(TR_DURACAO,1,2)+':'+SUBSTRING(TR_DURACAO,3,2) ""Duração"",TR_OK ""OK"" from SMIOST WHERE OS_CODIGO=@OS_CODIGO"
            vCmd.CommandText = sSql
            vCmd.Parameters.Clear()
            vCmd.Parameters.Add(New SqlCeParameter("@OS_CODIGO", OS_CODIGO))
            da.SelectCommand = vCmd
            da.Fill(ds, "SMIOST")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro")
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Measurements of the order in OS_CODIGO, with the titles of variable and method; ID is kept
    ''' so Altera_Medicoes, Informa_valores and Exclui_Medicoes can address a row.
    ''' </summary>
    Public Function Rec_Dados_DS_MD() As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        Try
            sSql = "Select MD.MD_PONTO ""Ponto"",VI.VI_TITULO ""Variável"",MI.MI_TITULO ""Método"",MD.MD_REFER ""Referência"",MD.MD_VALOR ""Valor"",MD.MD_STATUS ""Status"",MD.MD_PROVIDENCIA ""Provid."",MD.ID from SMIOSMD MD,SMIMI MI,SMIVI VI WHERE MD.OS_CODIGO=@OS_CODIGO AND MI.MI_CODIGO=MD.MI_CODIGO AND VI.VI_CODIGO=MD.VI_CODIGO"
            vCmd.CommandText = sSql
            vCmd.Parameters.Clear()
            vCmd.Parameters.Add(New SqlCeParameter("@OS_CODIGO", OS_CODIGO))
            da.SelectCommand = vCmd
            da.Fill(ds, "SMIOSMD")
        Catch ex As SqlCeException
            MsgBox(ex.Errors(0).Message, MsgBoxStyle.Critical, "Erro")
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Unlike most readers here, the order code comes from the argument (Nothing becomes ""), and
    ''' any failure returns Nothing instead of a DataSet, so callers must test for Nothing.
    ''' </summary>
    Public Function Rec_Dados_DS_AP(ByVal OS As String) As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        sSql = "SELECT FN_CODIGO ""Func"",TA_CODIGO ""Tipo"",CONVERT(NCHAR(8),OS_DATA,3) ""Data"",OS_AP_INI ""Início"",OS_AP_FIM ""Fim"",ID FROM SMIOSAP WHERE OS_CODIGO=@OS_CODIGO"
        Try
            vCmd.CommandText = sSql
            vCmd.Parameters.Clear()
            vCmd.Parameters.Add(New SqlCeParameter("@OS_CODIGO", If(OS, "")))
            da.SelectCommand = vCmd
            da.Fill(ds, "SMIOSAP")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro")
            Return Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' sWhere is pasted after "and" as raw SQL and must name columns as SMIOS.x or SMIOSST.x. For
    ''' example, "SMIOS.OS_STATUS='5'" yields "... WHERE SMIOS.OS_STATUS=SMIOSST.OS_STATUS and
    ''' SMIOS.OS_STATUS='5' Order By SMIOS.OS_CODIGO".
    ''' </summary>
    Public Function Rec_Dados_DS_OS(Optional ByVal sWhere As String = "") As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        ' f_decod returns Nothing when INFORMATION_SCHEMA has no SMIOSXX row, so the CA column is
        ' added only when that table exists. The lookup also clears vCmd.Parameters, which this
        ' query does not use.
        If Not f_decod("TABLE_NAME", "SMIOSXX", "INFORMATION_SCHEMA.TABLES", "TABLE_NAME") Is Nothing Then
            ' The left join marks with "*" each order that has a row in SMIOSXX; an order with
            ' several SMIOSXX rows appears once per row.
            sSql = "Select SMIOS.OS_CODIGO ""OS"",SMIOS.OS_TITULO ""Título"",SMIOSST.OS_STATU_N ""Status"",SMIOS.LOC_CODIGO ""Loc."",case SMIOSXX.OS_CODIGO when SMIOS.OS_CODIGO then '*' else '' end ""CA"" from SMIOS left outer join SMIOSXX on SMIOSXX.OS_CODIGO=SMIOS.OS_CODIGO,SMIOSST WHERE SMIOS.OS_STATUS=SMIOSST.OS_STATUS "
        Else
            sSql = "Select SMIOS.OS_CODIGO ""OS"",SMIOS.OS_TITULO ""Título"",SMIOSST.OS_STATU_N ""Status"",SMIOS.LOC_CODIGO ""Loc."" from SMIOS,SMIOSST WHERE SMIOS.OS_STATUS=SMIOSST.OS_STATUS "
        End If
        If sWhere <> "" Then sSql = sSql & "and " & sWhere & " "
        sSql = sSql & "Order By SMIOS.OS_CODIGO"
        vCmd.CommandText = sSql
        da.SelectCommand = vCmd
        Try
            da.Fill(ds, "SMIOS")
        Catch ex As SqlCeException
            MsgBox(ex.Errors(0).Message, MsgBoxStyle.Critical, "Erro")
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' The statement has no WHERE, so "and sWhere" extends the last INNER JOIN's ON condition. For
    ''' example, "SMIFI.FI_STATUS='1'" gives "ON SMIFIST.FI_STATUS=SMIFI.FI_STATUS and
    ''' SMIFI.FI_STATUS='1'", which filters the same way for an inner join.
    ''' </summary>
    Public Function Rec_Dados_DS_FI(Optional ByVal sWhere As String = "") As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        sSql = "Select Distinct SMIFI.FI_CODIGO ""FI"",SMIFI.LOC_CODIGO ""Localização"",SMIFI.FI_TIPO ""Tipo"",SMIMM.MM_TITULO ""Modalidade"",SMIFIST.FI_STATU_N from (SMIFI inner join SMIMM on SMIMM.MM_CODIGO=SMIFI.MM_CODIGO) INNER JOIN SMIFIST ON SMIFIST.FI_STATUS=SMIFI.FI_STATUS "
        If sWhere <> "" Then sSql = sSql & "and " & sWhere & " "
        sSql = sSql & "Order By SMIFI.FI_CODIGO"
        vCmd.CommandText = sSql
        da.SelectCommand = vCmd
        Try
            da.Fill(ds, "SMIFI")
        Catch ex As SqlCeException
            MsgBox(ex.Errors(0).Message, MsgBoxStyle.Critical, "Erro")
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Tools planned and used for the order in OS_CODIGO, reached by joining SMIOS, SMIOS3 and
    ''' SMIFR.
    ''' </summary>
    Public Function Rec_Dados_DS_FR() As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        sSql = "Select SMIOS3.FR_CODIGO ""Código"", SMIFR.FR_TITULO ""Ferramenta"", SMIOS3.OS_FR_Q_P ""Previsto"", SMIOS3.OS_FR_Q_R ""Real"" FROM SMIOS,SMIFR,SMIOS3 WHERE SMIOS.OS_CODIGO=SMIOS3.OS_CODIGO AND SMIOS3.FR_CODIGO=SMIFR.FR_CODIGO AND SMIOS.OS_CODIGO=@OS_CODIGO"
        vCmd.CommandText = sSql
        vCmd.Parameters.Clear()
        vCmd.Parameters.Add(New SqlCeParameter("@OS_CODIGO", OS_CODIGO))
        da.SelectCommand = vCmd
        da.Fill(ds, "SMIOS3")
        Return ds
    End Function
    ''' <summary>
    ''' Inspection points of the sheet in FI_CODIGO. Each CASE turns NULL or empty into '', so grid
    ''' cells show blank, not DBNull. Returns Nothing when Fill fails.
    ''' </summary>
    Public Function Rec_Dados_DS_PI() As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        sSql = "Select SMIRI1P.LOC_CODIGO ""Localização"",SMIVI.VI_TITULO ""Variável"",SMIMI.MI_TITULO ""Método"",CASE WHEN (SMIRI1P.VI_SITUAC IS NULL OR SMIRI1P.VI_SITUAC='') THEN '' ELSE SMIRI1P.VI_SITUAC END ""Situação"", CASE WHEN SMIRI1P.TS_CODIGO IS NULL OR SMIRI1P.TS_CODIGO='' THEN '' ELSE SMIRI1P.TS_CODIGO END ""Providencia"",ID ""Id"" "
        sSql = sSql & "FROM (SMIRI1P INNER JOIN SMIVI ON SMIVI.VI_CODIGO=SMIRI1P.VI_CODIGO) INNER JOIN SMIMI ON SMIMI.MI_CODIGO=SMIRI1P.MI_CODIGO "
        sSql = sSql & "WHERE SMIRI1P.FI_CODIGO=@FI_CODIGO "
        sSql = sSql & "ORDER BY SMIRI1P.LOC_CODIGO,SMIRI1P.VI_CODIGO,SMIRI1P.MI_CODIGO"
        vCmd.CommandText = sSql
        vCmd.Parameters.Clear()
        vCmd.Parameters.Add(New SqlCeParameter("@FI_CODIGO", FI_CODIGO))
        da.SelectCommand = vCmd
        Try
            da.Fill(ds, "SMIRI1P")
            Return ds
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' The SMITS, SMICI, SMIEF, SMICF and SMIFN readers below fill a code/title pair from one table
    ''' each; they set no parameters and do not catch errors.
    ''' </summary>
    Public Function Rec_Dados_DS_TS() As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        sSql = "SELECT TS_CODIGO,TS_TITULO FROM SMITS"
        vCmd.CommandText = sSql
        da.SelectCommand = vCmd
        da.Fill(ds, "SMITS")
        Return ds
    End Function
    Public Function Rec_Dados_DS_CI() As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        sSql = "SELECT CI_CODIGO,CI_TITULO FROM SMICI"
        vCmd.CommandText = sSql
        da.SelectCommand = vCmd
        da.Fill(ds, "SMICI")
        Return ds
    End Function
    Public Function Rec_Dados_DS_EF() As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        sSql = "SELECT EF_CODIGO,EF_TITULO FROM SMIEF"
        vCmd.CommandText = sSql
        da.SelectCommand = vCmd
        da.Fill(ds, "SMIEF")
        Return ds
    End Function
    Public Function Rec_Dados_DS_CF() As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        sSql = "SELECT CF_CODIGO,CF_DESCRIC FROM SMICF"
        vCmd.CommandText = sSql
        da.SelectCommand = vCmd
        da.Fill(ds, "SMICF")
        Return ds
    End Function
    Public Function Rec_Dados_DS_FN() As DataSet
        Dim da As New SqlCeDataAdapter
        Dim ds As New DataSet

        sSql = "SELECT FN_CODIGO,FN_NOME FROM SMIFN"
        vCmd.CommandText = sSql
        da.SelectCommand = vCmd
        da.Fill(ds, "SMIFN")
        Return ds
    End Function
    ''' <summary>
    ''' Returns the count only if table_name exists in INFORMATION_SCHEMA, so a missing table gives
    ''' 0 rather than an exception. Exportar_Dados passes "*", which counts every row; a column name
    ''' would skip NULLs in that column. Both names are concatenated into the SQL text.
    ''' </summary>
    Public Function Contar(ByVal column_name As String, ByVal table_name As String) As Integer
        Dim icount As Integer = 0
        Dim vExiste As Boolean
        Dim apReader As SqlCeDataReader

        ' Connects on demand, because Exportar_Dados reaches this through cls without its own
        ' check.
        If Not vConectado Then Conecta_Banco()
        sSql = "SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME=@table_name "
        vCmd.CommandText = sSql
        vCmd.Parameters.Clear()
        vCmd.Parameters.Add(New SqlCeParameter("@table_name", table_name))
        apReader = vCmd.ExecuteReader
        If apReader.Read Then
            vExiste = True
        Else
            vExiste = False
        End If
        apReader.Close()
        If vExiste Then
            ' The @table_name parameter added above is still attached to vCmd but is not
            ' referenced by this text.
            sSql = "SELECT COUNT(" & column_name & ") NUM FROM " & table_name
            vCmd.CommandText = sSql
            apReader = vCmd.ExecuteReader
            If apReader.Read Then
                ' NUM is converted to Integer by late binding, since the reader value is an
                ' Object.
                icount = apReader("NUM")
            End If
            apReader.Close()
        End If
        Return icount
    End Function
    ''' <summary>
    ''' Returns "1" when the user code does not match exactly one SMIUSUA row, "2" when the employee
    ''' code does not match exactly one SMIFN row, "3" when that user is not linked to that
    ''' employee, and "0" when all three checks pass. It uses its own commands on cls.vCN, so vCmd's
    ''' text and parameters are not touched.
    ''' </summary>
    Public Function Verifica_Login(ByVal vUSUARIO As String, ByVal vFUNCIONARIO As String) As String
        Dim sSql As String
        Dim cmd As SqlCeCommand
        Dim Reader As SqlCeDataReader

        sSql = "SELECT COUNT(*) QTDE FROM SMIUSUA WHERE USUA_SIGLA=@USUARIO"
        cmd = New SqlCeCommand(sSql, cls.vCN)
        ' A Nothing argument is bound as an empty string, which then counts zero rows and returns
        ' "1".
        cmd.Parameters.Add(New SqlCeParameter("@USUARIO", If(vUSUARIO, "")))
        Reader = cmd.ExecuteReader
        Reader.Read()
        If Reader("QTDE") <> 1 Then Return "1"
        Reader.Close()
        cmd.Dispose()
        sSql = "SELECT COUNT(*) QTDE FROM SMIFN WHERE FN_CODIGO=@FUNCIONARIO"
        cmd = New SqlCeCommand(sSql, cls.vCN)
        cmd.Parameters.Add(New SqlCeParameter("@FUNCIONARIO", If(vFUNCIONARIO, "")))
        Reader = cmd.ExecuteReader
        Reader.Read()
        If Reader("QTDE") <> 1 Then Return "2"
        Reader.Close()
        cmd.Dispose()
        sSql = "SELECT COUNT(*) QTDE FROM SMIUSUA WHERE USUA_SIGLA=@USUARIO and FN_CODIGO=@FUNCIONARIO"
        cmd = New SqlCeCommand(sSql, cls.vCN)
        cmd.Parameters.Add(New SqlCeParameter("@USUARIO", If(vUSUARIO, "")))
        cmd.Parameters.Add(New SqlCeParameter("@FUNCIONARIO", If(vFUNCIONARIO, "")))
        Reader = cmd.ExecuteReader
        Reader.Read()
        If Reader("QTDE") <> 1 Then Return "3"
        Reader.Close()
        cmd.Dispose()
        Return "0"
    End Function
    ''' <summary>
    ''' Boolean form of the login check that runs on vCmd: False when not connected, when the
    ''' user/employee pair is missing, or when the employee is missing from SMIFN. An exception in
    ''' the first query is reported as a not-found message.
    ''' </summary>
    Public Function old_Verifica_Login(ByVal vUSUARIO As String, ByVal vFUNCIONARIO As String) As Boolean
        Dim vExiste As Boolean
        Dim Reader As SqlCeDataReader

        If Not vConectado Then
            Return False
        End If
        sSql = "SELECT * FROM SMIUSUA WHERE USUA_SIGLA=@USUARIO AND FN_CODIGO=@FUNCIONARIO"
        vCmd.CommandText = sSql
        vCmd.Parameters.Clear()
        vCmd.Parameters.Add(New SqlCeParameter("@USUARIO", vUSUARIO))
        vCmd.Parameters.Add(New SqlCeParameter("@FUNCIONARIO", vFUNCIONARIO))
        Try
            Reader = vCmd.ExecuteReader
            If Reader.Read Then
                vExiste = True
            End If
        Catch ex As Exception
            MsgBox("Usuário e/ou funcionário não encontrado ou funcionário não indicado no usuário", MsgBoxStyle.Critical)
            Return False
        End Try
        Reader.Close()

        If vExiste Then
            sSql = "SELECT * FROM SMIFN WHERE FN_CODIGO=@FUNCIONARIO"
            vCmd.CommandText = sSql
            vCmd.Parameters.Clear()
            vCmd.Parameters.Add(New SqlCeParameter("@FUNCIONARIO", vFUNCIONARIO))
            Try
                Reader = vCmd.ExecuteReader
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro")
                Return False
            End Try
            ' vExiste now reflects only whether the employee row exists, since reaching here
            ' required the pair to exist.
            vExiste = Reader.Read
            Reader.Close()
        End If
        Return vExiste
    End Function
    ''' <summary>
    ''' The quantity text is parsed with Double.Parse under the device's current culture, so the
    ''' decimal separator must match it. A non-numeric value throws before Executa_SQL runs; the
    ''' date goes in as the given text.
    ''' </summary>
    Public Sub Insere_Materiais(ByVal vOS_CODIGO As String, ByVal vMT_CODIGO As String, ByVal vOS_MT_DT_R As String, ByVal vOS_MT_Q_R As String, ByVal vOS_MT_REQ As String)
        Dim par(99) As SqlCeParameter

        sSql = "INSERT INTO SMIOS2P (OS_CODIGO, MT_CODIGO, OS_MT_DT_R, OS_MT_Q_R, OS_MT_REQ) "
        sSql += "VALUES (@OS_CODIGO,@MT_CODIGO,@OS_MT_DT_R,@OS_MT_Q_R,@OS_MT_REQ)"
        par(1) = New SqlCeParameter("@OS_CODIGO", vOS_CODIGO)
        par(2) = New SqlCeParameter("@MT_CODIGO", vMT_CODIGO)
        par(3) = New SqlCeParameter("@OS_MT_DT_R", vOS_MT_DT_R)
        par(4) = New SqlCeParameter("@OS_MT_Q_R", Double.Parse(vOS_MT_Q_R))
        par(5) = New SqlCeParameter("@OS_MT_REQ", vOS_MT_REQ)

        Executa_SQL(par)
    End Sub
    ''' <summary>
    ''' Rewrites every column of the SMIOS2P row whose ID equals COD, including OS and material
    ''' codes.
    ''' </summary>
    Public Sub Altera_Materiais(ByVal vOS_CODIGO As String, ByVal vMT_CODIGO As String, ByVal vOS_MT_DT_R As String, ByVal vOS_MT_Q_R As String, ByVal vOS_MT_REQ As String, ByVal COD As String)
        Dim par(99) As SqlCeParameter

        sSql = "UPDATE SMIOS2P SET OS_CODIGO=@OS_CODIGO,MT_CODIGO=@MT_CODIGO,OS_MT_DT_R=@OS_MT_DT_R,OS_MT_Q_R=@OS_MT_Q_R,OS_MT_REQ=@OS_MT_REQ WHERE ID=@COD"
        par(1) = New SqlCeParameter("@OS_CODIGO", vOS_CODIGO)
        par(2) = New SqlCeParameter("@MT_CODIGO", vMT_CODIGO)
        par(3) = New SqlCeParameter("@OS_MT_DT_R", vOS_MT_DT_R)
        par(4) = New SqlCeParameter("@OS_MT_Q_R", Double.Parse(vOS_MT_Q_R))
        par(5) = New SqlCeParameter("@OS_MT_REQ", vOS_MT_REQ)
        par(6) = New SqlCeParameter("@COD", COD)

        Executa_SQL(par)
    End Sub
    Public Sub Exclui_Materiais(ByVal COD As Integer)
        Dim par(99) As SqlCeParameter

        sSql = "DELETE FROM SMIOS2P where ID=@COD"
        par(1) = New SqlCeParameter("@COD", COD)
        Executa_SQL(par)
    End Sub
    ''' <summary>
    ''' String.Format uses vOS_DATA as the format and "dd/MM/yy" as argument {0}, so a date with no
    ''' braces passes through unchanged. The Decimal times become text and are parsed back with the
    ''' same culture, so 7.5 round-trips as 7.5.
    ''' </summary>
    Public Sub Insere_Apontamentos(ByVal vOS_CODIGO As String, ByVal vOS_DATA As String, ByVal vFN_CODIGO As String, ByVal vTA_CODIGO As String, ByVal vOS_AP_INI As Decimal, ByVal vOS_AP_FIM As Decimal)
        Dim par(99) As SqlCeParameter

        sSql = "INSERT INTO SMIOSAP (OS_CODIGO,OS_DATA,FN_CODIGO,TA_CODIGO,OS_AP_INI,OS_AP_FIM) "
        sSql += "VALUES (@OS_CODIGO,@OS_DATA,@FN_CODIGO,@TA_CODIGO,@OS_AP_INI,@OS_AP_FIM)"
        par(1) = New SqlCeParameter("@OS_CODIGO", vOS_CODIGO)
        par(2) = New SqlCeParameter("@OS_DATA", String.Format(vOS_DATA, "dd/MM/yy"))
        par(3) = New SqlCeParameter("@FN_CODIGO", vFN_CODIGO)
        par(4) = New SqlCeParameter("@TA_CODIGO", vTA_CODIGO)
        par(5) = New SqlCeParameter("@OS_AP_INI", Double.Parse(vOS_AP_INI))
        par(6) = New SqlCeParameter("@OS_AP_FIM", Double.Parse(vOS_AP_FIM))
        Executa_SQL(par)
    End Sub
    ''' <summary>
    ''' nvl replaces only a Nothing value with "0"; an empty string is bound as empty.
    ''' </summary>
    Public Sub Insere_Medicoes(ByVal vOS_CODIGO As String, ByVal vMD_PONTO As String, ByVal vVI_CODIGO As String, ByVal vMI_CODIGO As String, ByVal vMD_REFER As String, ByVal vMD_VALOR As String, ByVal vMD_STATUS As String, ByVal vMD_PROVIDENCIA As String)
        Dim par(99) As SqlCeParameter

        sSql = "INSERT INTO SMIOSMD (OS_CODIGO,MD_PONTO,VI_CODIGO,MI_CODIGO,MD_REFER,MD_VALOR,MD_STATUS,MD_PROVIDENCIA) "
        sSql = sSql & "VALUES (@OS_CODIGO,@MD_PONTO,@VI_CODIGO,@MI_CODIGO,@MD_REFER,@MD_VALOR,@MD_STATUS,@MD_PROVIDENCIA)"
        par(1) = New SqlCeParameter("@OS_CODIGO", vOS_CODIGO)
        par(2) = New SqlCeParameter("@MD_PONTO", vMD_PONTO)
        par(3) = New SqlCeParameter("@VI_CODIGO", vVI_CODIGO)
        par(4) = New SqlCeParameter("@MI_CODIGO", vMI_CODIGO)
        par(5) = New SqlCeParameter("@MD_REFER", vMD_REFER)
        par(6) = New SqlCeParameter("@MD_VALOR", nvl(vMD_VALOR, "0"))
        par(7) = New SqlCeParameter("@MD_STATUS", vMD_STATUS)
        par(8) = New SqlCeParameter("@MD_PROVIDENCIA", vMD_PROVIDENCIA)
        Executa_SQL(par)
    End Sub
    ''' <summary>
    ''' TR_OK is stored as "S" or "N". Rec_Dados_DS_T reads TR_DURACAO as four HHMM characters, so
    ''' the duration is expected in that form.
    ''' </summary>
    Public Sub Insere_Tarefas(ByVal vOS_CODIGO As String, ByVal vTR_NUM As String, ByVal vTR_TITULO As String, ByVal vTR_DURACAO As String, ByVal vTR_OK As Boolean)
        Dim par(99) As SqlCeParameter

        sSql = "INSERT INTO SMIOST (OS_CODIGO,TR_NUM,TR_TITULO,TR_DURACAO,TR_OK) "
        sSql += "VALUES (@OS_CODIGO,@TR_NUM,@TR_TITULO,@TR_DURACAO,@TR_OK)"
        par(1) = New SqlCeParameter("@OS_CODIGO", vOS_CODIGO)
        par(2) = New SqlCeParameter("@TR_NUM", vTR_NUM)
        par(3) = New SqlCeParameter("@TR_TITULO", vTR_TITULO)
        par(4) = New SqlCeParameter("@TR_DURACAO", vTR_DURACAO)
        par(5) = New SqlCeParameter("@TR_OK", IIf(vTR_OK, "S", "N"))
        Executa_SQL(par)
    End Sub
    ''' <summary>
    ''' The task is found by order code plus task number; only title, duration and done flag change.
    ''' </summary>
    Public Sub Altera_Tarefas(ByVal vOS_CODIGO As String, ByVal vTR_NUM As String, ByVal vTR_TITULO As String, ByVal vTR_DURACAO As String, ByVal vTR_OK As Boolean)
        Dim par(99) As SqlCeParameter

        sSql = "UPDATE SMIOST SET TR_TITULO=@TR_TITULO,TR_DURACAO=@TR_DURACAO,TR_OK=@TR_OK "
        sSql = sSql & "WHERE OS_CODIGO=@OS_CODIGO AND TR_NUM=@TR_NUM"
        par(1) = New SqlCeParameter("@TR_TITULO", vTR_TITULO)
        par(2) = New SqlCeParameter("@TR_DURACAO", vTR_DURACAO)
        par(3) = New SqlCeParameter("@TR_OK", IIf(vTR_OK, "S", "N"))
        par(4) = New SqlCeParameter("@OS_CODIGO", vOS_CODIGO)
        par(5) = New SqlCeParameter("@TR_NUM", vTR_NUM)
        Executa_SQL(par)
    End Sub
    ''' <summary>
    ''' Unlike Insere_Apontamentos, the date text is bound as received, without String.Format.
    ''' </summary>
    Public Sub Altera_Apontamentos(ByVal vOS_CODIGO As String, ByVal vOS_DATA As String, ByVal vFN_CODIGO As String, ByVal vTA_CODIGO As String, ByVal vOS_AP_INI As Decimal, ByVal vOS_AP_FIM As Decimal, ByVal COD As Integer)
        Dim par(99) As SqlCeParameter

        sSql = "UPDATE SMIOSAP SET OS_CODIGO=@OS_CODIGO,OS_DATA=@OS_DATA,TA_CODIGO=@TA_CODIGO,FN_CODIGO=@FN_CODIGO,OS_AP_INI=@OS_AP_INI,OS_AP_FIM=@OS_AP_FIM WHERE ID=@COD"
        par(1) = New SqlCeParameter("@OS_CODIGO", vOS_CODIGO)
        par(2) = New SqlCeParameter("@OS_DATA", vOS_DATA)
        par(3) = New SqlCeParameter("@TA_CODIGO", vTA_CODIGO)
        par(4) = New SqlCeParameter("@FN_CODIGO", vFN_CODIGO)
        par(5) = New SqlCeParameter("@OS_AP_INI", Double.Parse(vOS_AP_INI))
        par(6) = New SqlCeParameter("@OS_AP_FIM", Double.Parse(vOS_AP_FIM))
        par(7) = New SqlCeParameter("@COD", COD)
        Executa_SQL(par)
    End Sub
    ''' <summary>
    ''' Every text argument that is Nothing is bound as "", and a Nothing value becomes "0". The row
    ''' is chosen by ID.
    ''' </summary>
    Public Sub Altera_Medicoes(ByVal vMD_PONTO As String, ByVal vVI_CODIGO As String, ByVal vMI_CODIGO As String, ByVal vMD_REFER As String, ByVal vMD_VALOR As String, ByVal vMD_STATUS As String, ByVal vMD_PROVIDENCIA As String, ByVal vID As String)
        Dim par(99) As SqlCeParameter

        sSql = "Update SMIOSMD set MD_PONTO=@MD_PONTO,VI_CODIGO=@VI_CODIGO,MI_CODIGO=@MI_CODIGO,MD_REFER=@MD_REFER,MD_VALOR=@MD_VALOR,MD_STATUS=@MD_STATUS,MD_PROVIDENCIA=@MD_PROVIDENCIA where ID=@ID"
        par(1) = New SqlCeParameter("@MD_PONTO", If(vMD_PONTO, ""))
        par(2) = New SqlCeParameter("@VI_CODIGO", If(vVI_CODIGO, ""))
        par(3) = New SqlCeParameter("@MI_CODIGO", If(vMI_CODIGO, ""))
        par(4) = New SqlCeParameter("@MD_REFER", If(vMD_REFER, ""))
        par(5) = New SqlCeParameter("@MD_VALOR", nvl(vMD_VALOR, "0"))
        par(6) = New SqlCeParameter("@MD_STATUS", If(vMD_STATUS, ""))
        par(7) = New SqlCeParameter("@MD_PROVIDENCIA", If(vMD_PROVIDENCIA, ""))
        par(8) = New SqlCeParameter("@ID", If(vID, ""))
        Executa_SQL(par)
    End Sub
    ''' <summary>
    ''' Changes only value, status and action of one measurement, leaving point, variable, method
    ''' and reference as they are.
    ''' </summary>
    Public Sub Informa_valores(ByVal vMD_VALOR As String, ByVal vMD_STATUS As String, ByVal vMD_PROVIDENCIA As String, ByVal vID As String)
        Dim par(99) As SqlCeParameter

        sSql = "UPDATE SMIOSMD SET MD_VALOR=@MD_VALOR,MD_STATUS=@MD_STATUS,MD_PROVIDENCIA=@MD_PROVIDENCIA WHERE ID=@ID"
        par(1) = New SqlCeParameter("@MD_VALOR", nvl(vMD_VALOR, "0"))
        par(2) = New SqlCeParameter("@MD_STATUS", If(vMD_STATUS, ""))
        par(3) = New SqlCeParameter("@MD_PROVIDENCIA", If(vMD_PROVIDENCIA, ""))
        par(4) = New SqlCeParameter("@ID", If(vID, ""))
        Executa_SQL(par)
    End Sub
    ''' <summary>
    ''' The ID-based deletes below take codes from the ID columns returned by the Rec_Dados readers;
    ''' tasks have no ID here and are deleted by order plus task number.
    ''' </summary>
    Public Sub Exclui_Apontamentos(ByVal COD As String)
        Dim par(99) As SqlCeParameter

        sSql = "DELETE FROM SMIOSAP WHERE ID=@COD"
        par(1) = New SqlCeParameter("@COD", COD)
        Executa_SQL(par)
    End Sub
    Public Sub Exclui_Medicoes(ByVal COD As String)
        Dim par(99) As SqlCeParameter

        sSql = "DELETE FROM SMIOSMD WHERE ID=@COD"
        par(1) = New SqlCeParameter("@COD", COD)
        Executa_SQL(par)
    End Sub
    Public Sub Exclui_Tarefas(ByVal vOS_CODIGO As String, ByVal vTR_NUM As String)
        Dim par(99) As SqlCeParameter

        sSql = "DELETE FROM SMIOST WHERE OS_CODIGO=@OS_CODIGO AND TR_NUM=@TR_NUM"
        par(1) = New SqlCeParameter("@OS_CODIGO", vOS_CODIGO)
        par(2) = New SqlCeParameter("@TR_NUM", vTR_NUM)
        Executa_SQL(par)
    End Sub
    ''' <summary>
    ''' Makes sure the connection is open before the export reads from vCmd.
    ''' </summary>
    Public Sub Exportar_OS(ByVal tipoBD As String, ByVal Progress As System.Windows.Forms.ProgressBar, ByVal Mensagem As System.Windows.Forms.Label)
        If Not vConectado Then Conecta_Banco()
        Exportar_Dados(tipoBD, Progress, Mensagem)
    End Sub
    ''' <summary>
    ''' Writes a SQL script to SOLLAVIK_EXPORT.TXT in the application folder, replacing any earlier
    ''' file. For each of eight tables it writes one CREATE TABLE for a SOLLAVIK_MOB_ copy and then
    ''' one INSERT line per source row. tipoBD "ORACLE" selects Oracle types and TO_DATE; any other
    ''' value selects SQL Server types and CAST.
    ''' </summary>
    Public Sub Exportar_Dados(ByVal tipoBD As String, ByVal Progress As System.Windows.Forms.ProgressBar, ByVal Mensagem As System.Windows.Forms.Label)
        Dim sTexto As String
        Dim contador As Integer
        Dim Arquivo As StreamWriter

        Arquivo = New StreamWriter(cls.AppPath & "\SOLLAVIK_EXPORT.TXT")
        'Ordem de servico pontual
        If tipoBD = "ORACLE" Then
            sTexto = "CREATE TABLE SOLLAVIK_MOB_OSP (OS_CODIGO CHAR(8),OS_STATUS CHAR(1),TS_CODIGO CHAR(1),CI_CODIGO CHAR(3),EF_CODIGO CHAR(4),OS_REFER CHAR(15),CT_NOME_R CHAR(20),OS_OBS CHAR(60),MN_CODIGO CHAR(2),MODI_OPER CHAR(3),MODI_DATA DATE,OS_COPIA CHAR(1))"
        Else
            sTexto = "CREATE TABLE SOLLAVIK_MOB_OSP (OS_CODIGO CHAR(8),OS_STATUS CHAR(1),TS_CODIGO CHAR(1),CI_CODIGO CHAR(3),EF_CODIGO CHAR(4),OS_REFER CHAR(15),CT_NOME_R CHAR(20),OS_OBS CHAR(60),MN_CODIGO CHAR(2),MODI_OPER CHAR(3),MODI_DATA DATETIME,OS_COPIA CHAR(1))"
        End If
        Arquivo.WriteLine(sTexto)

        contador = 0
        Progress.Value = 0
        Progress.Minimum = 0
        ' Contar gives 0 for an empty or missing table, which skips the row loop; the CREATE TABLE
        ' line above is written either way.
        Progress.Maximum = cls.Contar("*", "SMIOSP")
        If Progress.Maximum > 0 Then
            sSql = "SELECT * FROM SMIOSP"
            ' CommandText must be set after Contar, because Contar leaves its own COUNT statement
            ' on vCmd.
            vCmd.CommandText = sSql
            Reader = vCmd.ExecuteReader

            Mensagem.Text = "Exportando Ordens de Serviço..."
            While Reader.Read
                sTexto = ""
                sTexto += "INSERT INTO SOLLAVIK_MOB_OSP (OS_CODIGO,OS_STATUS,TS_CODIGO,CI_CODIGO,EF_CODIGO,OS_REFER,CT_NOME_R,OS_OBS,MN_CODIGO,MODI_OPER,MODI_DATA,OS_COPIA) "
                ' Doubling each single quote keeps text values valid inside the quoted literal:
                ' O'Neil becomes 'O''Neil'.
                sTexto = sTexto & "VALUES ('" & Reader("OS_CODIGO").ToString.Replace("'", "''") & "',"
                sTexto = sTexto & "'" & Reader("OS_STATUS").ToString.Replace("'", "''") & "',"
                sTexto = sTexto & "'" & Reader("TS_CODIGO").ToString.Replace("'", "''") & "',"
                sTexto = sTexto & "'" & Reader("CI_CODIGO").ToString.Replace("'", "''") & "',"
                sTexto = sTexto & "'" & Reader("EF_CODIGO").ToString.Replace("'", "''") & "',"
                sTexto = sTexto & "'" & Reader("OS_REFER").ToString.Replace("'", "''") & "',"
                sTexto = sTexto & "'" & Reader("CT_NOME_R").ToString.Replace("'", "''") & "',"
                sTexto = sTexto & "'" & Reader("OS_OBS").ToString.Replace("'", "''") & "',"
                sTexto = sTexto & "'" & Reader("MN_CODIGO").ToString.Replace("'", "''") & "',"
                sTexto = sTexto & "'" & Reader("MODI_OPER").ToString.Replace("'", "''") & "',"
                If tipoBD = "ORACLE" Then
                    ' The .NET pattern dd/MM/yy HH:mm:ss and the Oracle mask DD/MM/YY HH24:MI:SS
                    ' describe the same layout and must change together.
                    sTexto = sTexto & "TO_DATE('" & Format(Reader("MODI_DATA"), "dd/MM/yy HH:mm:ss") & "','DD/MM/YY HH24:MI:SS'),"
                Else
                    ' The date text comes from ToString under the device's current culture, so the
                    ' target server has to read that format.
                    sTexto = sTexto & "CAST('" & Reader("MODI_DATA").ToString & "' AS DATETIME),"
                End If
                sTexto = sTexto & "'" & Reader("OS_COPIA").ToString.Replace("'", "''") & "')"
                Arquivo.WriteLine(sTexto)
                contador = contador + 1
                Progress.Value = contador
            End While
            Reader.Close()
        End If

        'Apropriacao de horas
        If tipoBD = "ORACLE" Then
            sTexto = "CREATE TABLE SOLLAVIK_MOB_OSAP (OS_CODIGO CHAR(8),OS_DATA DATE,FN_CODIGO CHAR(10),TA_CODIGO CHAR(2),OS_AP_INI NUMBER(5,2),OS_AP_FIM NUMBER(5,2))"
        Else
            sTexto = "CREATE TABLE SOLLAVIK_MOB_OSAP (OS_CODIGO CHAR(8),OS_DATA DATETIME,FN_CODIGO CHAR(10),TA_CODIGO CHAR(2),OS_AP_INI NUMERIC(5,2),OS_AP_FIM NUMERIC(5,2))"
        End If
        Arquivo.WriteLine(sTexto)

        contador = 0
        Progress.Value = 0
        Progress.Minimum = 0
        Progress.Maximum = cls.Contar("*", "SMIOSAP")
        If Progress.Maximum > 0 Then
            sSql = "SELECT * FROM SMIOSAP"
            vCmd.CommandText = sSql
            Reader = vCmd.ExecuteReader

            Mensagem.Text = "Exportando Apropriações de Horas..."
            While Reader.Read
                sTexto = ""
                sTexto += "INSERT INTO SOLLAVIK_MOB_OSAP (OS_CODIGO,OS_DATA,FN_CODIGO,TA_CODIGO,OS_AP_INI,OS_AP_FIM) "
                sTexto = sTexto & "VALUES ('" & Reader("OS_CODIGO").ToString & "',"
                If tipoBD = "ORACLE" Then
                    sTexto = sTexto & "TO_DATE('" & Format(Reader("OS_DATA"), "dd/MM/yy HH:mm:ss") & "','DD/MM/YY HH24:MI:SS'),"
                Else
                    sTexto = sTexto & "CAST('" & Reader("OS_DATA").ToString & "' AS DATETIME),"
                End If

                sTexto = sTexto & "'" & Reader("FN_CODIGO").ToString.Replace("'", "''") & "'," & "'" & Reader("TA_CODIGO") & "',"
                ' Decimal commas become dots so the target reads a number, for example "8,5"
                ' becomes 8.5.
                sTexto = sTexto & nvl(Reader("OS_AP_INI").ToString.Replace(",", "."), "0") & "," & nvl(Reader("OS_AP_FIM").ToString.Replace(",", "."), "0") & ")"
                Arquivo.WriteLine(sTexto)
                contador = contador + 1
                Progress.Value = contador
            End While
            Reader.Close()
        End If
        'Materiais solicitados
        If tipoBD = "ORACLE" Then
            sTexto = "CREATE TABLE SOLLAVIK_MOB_OS2P (OS_CODIGO CHAR(8),MT_CODIGO CHAR(10),OS_MT_Q_P NUMBER(17,4),OS_MT_Q_R NUMBER(17,4),OS_MT_FLAG CHAR(1),OS_MT_REQ CHAR(10),OS_MT_DT_P DATE,OS_MT_DT_R DATE)"
        Else
            sTexto = "CREATE TABLE SOLLAVIK_MOB_OS2P (OS_CODIGO CHAR(8),MT_CODIGO CHAR(10),OS_MT_Q_P NUMERIC(17,4),OS_MT_Q_R NUMERIC(17,4),OS_MT_FLAG CHAR(1),OS_MT_REQ CHAR(10),OS_MT_DT_P DATETIME,OS_MT_DT_R DATETIME)"
        End If
        Arquivo.WriteLine(sTexto)

        contador = 0
        Progress.Value = 0
        Progress.Minimum = 0
        Progress.Maximum = cls.Contar("*", "SMIOS2")
        If Progress.Maximum > 0 Then
            sSql = "SELECT * FROM SMIOS2"
            vCmd.CommandText = sSql
            Reader = vCmd.ExecuteReader

            Mensagem.Text = "Exportando Movimentações de Materiais..."
            While Reader.Read
                sTexto = ""
                sTexto += "INSERT INTO SOLLAVIK_MOB_OS2P (OS_CODIGO,MT_CODIGO,OS_MT_Q_P,OS_MT_Q_R,OS_MT_FLAG,OS_MT_REQ,OS_MT_DT_P,OS_MT_DT_R) "
                sTexto = sTexto & "VALUES ('" & Reader("OS_CODIGO").ToString.Replace("'", "''") & "',"
                sTexto = sTexto & "'" & Reader("MT_CODIGO").ToString & "',"

                ' A NULL quantity reads as "" and is written as 0.
                If Reader("OS_MT_Q_P").ToString <> "" Then
                    sTexto = sTexto & Reader("OS_MT_Q_P").ToString.Replace(",", ".") & ","
                Else
                    sTexto = sTexto & "0,"
                End If
                If Reader("OS_MT_Q_R").ToString <> "" Then
                    sTexto = sTexto & Reader("OS_MT_Q_R").ToString.Replace(",", ".") & ","
                Else
                    sTexto = sTexto & "0,"
                End If
                sTexto = sTexto & "'" & Reader("OS_MT_FLAG").ToString & "',"

                sTexto = sTexto & "'" & Reader("OS_MT_REQ").ToString & "',"
                If tipoBD = "ORACLE" Then
                    ' For Oracle an empty date becomes NULL; otherwise CDate parses the text under
                    ' the current culture and it is reformatted to the fixed mask.
                    If Trim(Reader("OS_MT_DT_P").ToString) <> "" Then
                        sTexto = sTexto & "TO_DATE('" & CDate(Reader("OS_MT_DT_P").ToString).ToString("dd/MM/yy HH:mm:ss") & "','DD/MM/YY HH24:MI:SS'),"
                    Else
                        sTexto = sTexto & "NULL,"
                    End If
                    If Trim(Reader("OS_MT_DT_R").ToString) <> "" Then
                        sTexto = sTexto & "TO_DATE('" & CDate(Reader("OS_MT_DT_R").ToString).ToString("dd/MM/yy HH:mm:ss") & "','DD/MM/YY HH24:MI:SS'))"
                    Else
                        sTexto = sTexto & "NULL)"
                    End If
                Else
                    ' The SQL Server branch casts both dates as text without an empty check.
                    sTexto = sTexto & "CAST('" & Reader("OS_MT_DT_P").ToString & "' AS DATETIME),"
                    sTexto = sTexto & "CAST('" & Reader("OS_MT_DT_R").ToString & "' AS DATETIME))"
                End If
                Arquivo.WriteLine(sTexto)
                contador = contador + 1
                Progress.Value = contador
            End While
            Reader.Close()
        End If
        'Medicoes
        If tipoBD = "ORACLE" Then
            sTexto = "CREATE TABLE SOLLAVIK_MOB_OSMDP (OS_CODIGO CHAR(8),MD_PONTO CHAR(50),VI_CODIGO CHAR(3),MI_CODIGO CHAR(3),MD_REFER CHAR(80),MD_VALOR NUMBER(10,2),MD_STATUS CHAR(10),MD_PROVIDENCIA CHAR(40))"
        Else
            sTexto = "CREATE TABLE SOLLAVIK_MOB_OSMDP (OS_CODIGO CHAR(8),MD_PONTO CHAR(50),VI_CODIGO CHAR(3),MI_CODIGO CHAR(3),MD_REFER CHAR(80),MD_VALOR NUMERIC(10,2),MD_STATUS CHAR(10),MD_PROVIDENCIA CHAR(40))"
        End If
        Arquivo.WriteLine(sTexto)

        contador = 0
        Progress.Value = 0
        Progress.Minimum = 0
        Progress.Maximum = cls.Contar("*", "SMIOSMD")
        If Progress.Maximum > 0 Then
            sSql = "SELECT * FROM SMIOSMD"
            vCmd.CommandText = sSql
            Reader = vCmd.ExecuteReader

            Mensagem.Text = "Exportando Lista de Medições..."
            While Reader.Read
                sTexto = ""
                sTexto += "INSERT INTO SOLLAVIK_MOB_OSMDP (OS_CODIGO,MD_PONTO,VI_CODIGO,MI_CODIGO,MD_REFER,MD_VALOR,MD_STATUS,MD_PROVIDENCIA) "
                sTexto = sTexto & "VALUES ('" & Reader("OS_CODIGO").ToString & "',"
                sTexto = sTexto & "'" & Reader("MD_PONTO").ToString.Replace("'", "''") & "',"
                sTexto = sTexto & "'" & Reader("VI_CODIGO").ToString.Replace("'", "''") & "',"
                sTexto = sTexto & "'" & Reader("MI_CODIGO").ToString.Replace("'", "''") & "',"
                sTexto = sTexto & "'" & Reader("MD_REFER").ToString.Replace("'", "''") & "',"
                ' An empty value is written as NULL rather than 0.
                sTexto = sTexto & IIf(Reader("MD_VALOR").ToString = "", "NULL", Reader("MD_VALOR").ToString.Replace(",", ".")) & ","
                sTexto = sTexto & "'" & Reader("MD_STATUS").ToString.Replace("'", "''") & "',"
                sTexto = sTexto & "'" & Reader("MD_PROVIDENCIA").ToString.Replace("'", "''") & "')"
                Arquivo.WriteLine(sTexto)
                contador = contador + 1
                Progress.Value = contador
            End While
            Reader.Close()
        End If
        'Tarefas
        If tipoBD = "ORACLE" Then
            ' Both branches produce the same statement; TR_DURACAO is not part of the exported
            ' table.
            sTexto = "CREATE TABLE SOLLAVIK_MOB_OST (OS_CODIGO CHAR(8),TR_NUM CHAR(3),TR_TITULO CHAR(500),TR_OK CHAR(1))"
        Else
            sTexto = "CREATE TABLE SOLLAVIK_MOB_OST (OS_CODIGO CHAR(8),TR_NUM CHAR(3),TR_TITULO CHAR(500),TR_OK CHAR(1))"
        End If
        Arquivo.WriteLine(sTexto)

        contador = 0
        Progress.Value = 0
        Progress.Minimum = 0
        Progress.Maximum = cls.Contar("*", "SMIOST")

        If Progress.Maximum > 0 Then
            sSql = "SELECT * FROM SMIOST"
            vCmd.CommandText = sSql
            Reader = vCmd.ExecuteReader

            Mensagem.Text = "Exportando Lista de Tarefas..."
            While Reader.Read
                sTexto = ""
                sTexto += "INSERT INTO SOLLAVIK_MOB_OST (OS_CODIGO,TR_NUM,TR_TITULO,TR_OK) "
                sTexto = sTexto & "VALUES ('" & Reader("OS_CODIGO").ToString & "','" & Reader("TR_NUM").ToString & "','" & Reader("TR_TITULO").ToString.Replace("'", "''") & "','" & Reader("TR_OK").ToString & "')"
                Arquivo.WriteLine(sTexto)
                contador = contador + 1
                Progress.Value = contador
            End While
            Reader.Close()
        End If

        'Folhas de inspecao
        If tipoBD = "ORACLE" Then
            sTexto = "CREATE TABLE SOLLAVIK_MOB_FIP (FI_CODIGO CHAR(10),FI_SEM_R CHAR(4),FI_TEMPO_R CHAR(4),FM_NOME CHAR(10),FI_VAL NUMBER(3),FI_PRO NUMBER(3),FI_PRO_NA NUMBER(3),FI_PRO_RA NUMBER(3),FI_PRO_RE NUMBER(3),FI_VAR NUMBER(3),FI_VAR_AT NUMBER(3),FI_STATUS CHAR(1),FI_OBS LONG)"
        Else
            sTexto = "CREATE TABLE SOLLAVIK_MOB_FIP (FI_CODIGO CHAR(10),FI_SEM_R CHAR(4),FI_TEMPO_R CHAR(4),FM_NOME CHAR(10),FI_VAL NUMERIC(3),FI_PRO NUMERIC(3),FI_PRO_NA NUMERIC(3),FI_PRO_RA NUMERIC(3),FI_PRO_RE NUMERIC(3),FI_VAR NUMERIC(3),FI_VAR_AT NUMERIC(3),FI_STATUS CHAR(1),FI_OBS TEXT)"
        End If
        Arquivo.WriteLine(sTexto)

        contador = 0
        Progress.Value = 0
        Progress.Minimum = 0
        Progress.Maximum = cls.Contar("*", "SMIFI")
        If Progress.Maximum > 0 Then
            sSql = "SELECT * FROM SMIFI"
            vCmd.CommandText = sSql
            Reader = vCmd.ExecuteReader

            Mensagem.Text = "Exportando Folhas de Inspeção..."
            While Reader.Read
                sTexto = ""
                sTexto += "INSERT INTO SOLLAVIK_MOB_FIP (FI_CODIGO,FI_SEM_R,FI_TEMPO_R,FM_NOME,FI_VAL,FI_PRO,FI_PRO_NA,FI_PRO_RA,FI_PRO_RE,FI_VAR,FI_VAR_AT,FI_STATUS,FI_OBS) "
                sTexto = sTexto & "VALUES ('" & Reader("FI_CODIGO").ToString & "','" & Reader("FI_SEM_R").ToString & "','" & Reader("FI_TEMPO_R").ToString & "','"
                ' Each numeric counter that reads as blank after Trim is written as NULL.
                sTexto = sTexto & Reader("FM_NOME").ToString & "'," & IIf(Reader("FI_VAL").ToString.Trim = "", "NULL", Reader("FI_VAL").ToString) & ","
                sTexto = sTexto & IIf(Reader("FI_PRO").ToString.Trim = "", "NULL", Reader("FI_PRO").ToString) & "," & IIf(Reader("FI_PRO_NA").ToString.Trim = "", "NULL", Reader("FI_PRO_NA").ToString) & ","
                sTexto = sTexto & IIf(Reader("FI_PRO_RA").ToString.Trim = "", "NULL", Reader("FI_PRO_RA").ToString) & "," & IIf(Reader("FI_PRO_RE").ToString.Trim = "", "NULL", Reader("FI_PRO_RE").ToString) & ","
                sTexto = sTexto & IIf(Reader("FI_VAR").ToString.Trim = "", "NULL", Reader("FI_VAR").ToString) & "," & IIf(Reader("FI_VAR_AT").ToString.Trim = "", "NULL", Reader("FI_VAR_AT").ToString) & ",'"
                sTexto = sTexto & Reader("FI_STATUS").ToString.Trim & "','"
                If tipoBD = "ORACLE" Then
                    ' Quotes are doubled, and CR and LF are moved out of the literal and
                    ' concatenated back in, so each INSERT stays on one line of the script. With
                    ' Oracle, "a"+CR+LF+"b" becomes 'a'||CHR(13)||''||CHR(10)||'b'.
                    sTexto = sTexto & Replace(Replace(Replace(Reader("FI_OBS").ToString, "'", "''"), Chr(13), "'||CHR(13)||'"), Chr(10), "'||CHR(10)||'")
                Else
                    ' Same splitting for SQL Server, joined with + and CHAR() instead of || and
                    ' CHR().
                    sTexto = sTexto & Replace(Replace(Replace(Reader("FI_OBS").ToString, "'", "''"), Chr(13), "'+CHAR(13)+'"), Chr(10), "'+CHAR(10)+'")
                End If
                sTexto = sTexto & "')"
                Arquivo.WriteLine(sTexto)
                contador = contador + 1
                Progress.Value = contador
            End While
            Reader.Close()
        End If
        'Pontos de inspecao
        If tipoBD = "ORACLE" Then
            sTexto = "CREATE TABLE SOLLAVIK_MOB_RI1P (FI_CODIGO CHAR(10),LOC_CODIGO CHAR(12),VI_CODIGO CHAR(3),VI_SITUAC CHAR(1),VI_VALOR NUMBER(10,3),MI_CODIGO CHAR(3),VI_MEDIDA CHAR(7),TS_CODIGO CHAR(1),SS_SEM_P CHAR(4),CI_CODIGO CHAR(3),EF_CODIGO CHAR(4),SS_CONFIAB CHAR(2),PROV_REAL CHAR(1))"
        Else
            sTexto = "CREATE TABLE SOLLAVIK_MOB_RI1P (FI_CODIGO CHAR(10),LOC_CODIGO CHAR(12),VI_CODIGO CHAR(3),VI_SITUAC CHAR(1),VI_VALOR NUMERIC(10,3),MI_CODIGO CHAR(3),VI_MEDIDA CHAR(7),TS_CODIGO CHAR(1),SS_SEM_P CHAR(4),CI_CODIGO CHAR(3),EF_CODIGO CHAR(4),SS_CONFIAB CHAR(2),PROV_REAL CHAR(1))"
        End If
        Arquivo.WriteLine(sTexto)
        contador = 0
        Progress.Value = 0
        Progress.Minimum = 0
        Progress.Maximum = cls.Contar("*", "SMIRI1P")
        If Progress.Maximum > 0 Then
            sSql = "SELECT * FROM SMIRI1P"
            vCmd.CommandText = sSql
            Reader = vCmd.ExecuteReader

            Mensagem.Text = "Exportando Pontos de Inspeção..."
            While Reader.Read
                sTexto = ""
                sTexto += "INSERT INTO SOLLAVIK_MOB_RI1P (FI_CODIGO,LOC_CODIGO,VI_CODIGO,VI_SITUAC,VI_VALOR,MI_CODIGO,VI_MEDIDA,TS_CODIGO,SS_SEM_P,CI_CODIGO,EF_CODIGO,SS_CONFIAB,PROV_REAL) "
                sTexto = sTexto & "VALUES ('" & Reader("FI_CODIGO").ToString & "','" & Reader("LOC_CODIGO").ToString & "','" & Reader("VI_CODIGO").ToString & "','" & Reader("VI_SITUAC").ToString & "'," & IIf(Reader("VI_VALOR").ToString = "", "NULL", Reader("VI_VALOR").ToString.Replace(",", ".")) & ",'" & Reader("MI_CODIGO").ToString & "','" & _
                    Reader("VI_MEDIDA").ToString & "','" & Reader("TS_CODIGO").ToString & "','" & Reader("SS_SEM_P").ToString & "','" & Reader("CI_CODIGO").ToString & "','" & Reader("EF_CODIGO").ToString & "','" & Reader("SS_CONFIAB").ToString & "','" & Reader("PROV_REAL").ToString & "')"
                Arquivo.WriteLine(sTexto)
                contador = contador + 1
                Progress.Value = contador
            End While
            Reader.Close()
        End If

        'Servicos solicitados
        If tipoBD = "ORACLE" Then
            sTexto = "CREATE TABLE SOLLAVIK_MOB_SS (SS_CODIGO CHAR(10) ,LOC_CODIGO CHAR(12) ,MM_CODIGO CHAR(1) ,TS_CODIGO CHAR(1) ,EO_CODIGO CHAR(7) ,CI_CODIGO CHAR(3) ,EF_CODIGO CHAR(4) ,SS_SEM_S CHAR(4) ,SS_SEM_P CHAR(4) ,SS_SEM_R CHAR(4) ,SS_CONFIAB CHAR(2) ,SS_STATUS CHAR(1) ,MN_CODIGO CHAR(2) ,SS_COMENT CHAR(40) ,FI_CODIGO CHAR(10) ,OS_CODIGO CHAR(8) ,SS_TEXTO CLOB,SRC_CODIGO CHAR(15) ,CC_CODIGO CHAR(5) ,SS_PRAZO DATE,SS_DURA_A NUMBER(7,2),ADIC_DATA DATE,ADIC_OPER CHAR(3) ,MODI_DATA DATE,MODI_OPER CHAR(3) ,ACEITE_OPER CHAR(3) ,ACEITE_DATA DATE)"
        Else
            sTexto = "CREATE TABLE SOLLAVIK_MOB_SS (SS_CODIGO CHAR(10) ,LOC_CODIGO CHAR(12) ,MM_CODIGO CHAR(1) ,TS_CODIGO CHAR(1) ,EO_CODIGO CHAR(7) ,CI_CODIGO CHAR(3) ,EF_CODIGO CHAR(4) ,SS_SEM_S CHAR(4) ,SS_SEM_P CHAR(4) ,SS_SEM_R CHAR(4) ,SS_CONFIAB CHAR(2) ,SS_STATUS CHAR(1) ,MN_CODIGO CHAR(2) ,SS_COMENT CHAR(40) ,FI_CODIGO CHAR(10) ,OS_CODIGO CHAR(8) ,SS_TEXTO TEXT,SRC_CODIGO CHAR(15) ,CC_CODIGO CHAR(5) ,SS_PRAZO DATETIME,SS_DURA_A NUMERIC(7,2),ADIC_DATA DATETIME,ADIC_OPER CHAR(3) ,MODI_DATA DATETIME,MODI_OPER CHAR(3) ,ACEITE_OPER CHAR(3) ,ACEITE_DATA DATETIME)"
        End If
        Arquivo.WriteLine(sTexto)

        contador = 0
        Progress.Value = 0
        Progress.Minimum = 0
        Progress.Maximum = cls.Contar("*", "SMISS")
        If Progress.Maximum > 0 Then
            sSql = "SELECT * FROM SMISS"
            vCmd.CommandText = sSql
            Reader = vCmd.ExecuteReader

            Mensagem.Text = "Exportando Serviços solicitados..."
            While Reader.Read
                sTexto = ""
                ' The INSERT names 16 of the table's columns; the rest are left to their defaults.
                sTexto = "INSERT INTO SOLLAVIK_MOB_SS (SS_CODIGO,LOC_CODIGO,SS_TEXTO,CI_CODIGO,EF_CODIGO,TS_CODIGO,MM_CODIGO,CC_CODIGO,EO_CODIGO,SS_CONFIAB,SS_PRAZO,SS_COMENT,SS_STATUS,SRC_CODIGO,ADIC_DATA,ADIC_OPER) "
                sTexto = sTexto & "VALUES ('" & Reader("SS_CODIGO").ToString & "','" & Reader("LOC_CODIGO").ToString & "','" & Reader("SS_TEXTO").ToString.Replace("'", "''") & "','" & Reader("CI_CODIGO").ToString & "','" & Reader("EF_CODIGO").ToString & "','" & Reader("TS_CODIGO").ToString & "','" & Reader("MM_CODIGO").ToString & "','" & Reader("CC_CODIGO").ToString & "','" & Reader("EO_CODIGO").ToString & "','" & Reader("SS_CONFIAB").ToString & "',"
                If tipoBD = "ORACLE" Then
                    ' For Oracle an empty deadline becomes NULL; otherwise it is reformatted with
                    ' the same mask as the other dates.
                    sTexto = sTexto & If(Reader("SS_PRAZO").ToString = "", "NULL", "TO_DATE('" & CDate(Reader("SS_PRAZO").ToString).ToString("dd/MM/yy HH:mm:ss") & "','DD/MM/YY HH24:MI:SS')") & ",'"
                Else
                    sTexto = sTexto & "CAST('" & Reader("SS_PRAZO").ToString & "' AS DATETIME),'"
                End If
                sTexto = sTexto & Reader("SS_COMENT").ToString.Replace("'", "''") & "','" & Reader("SS_STATUS").ToString & "','" & Reader("SRC_CODIGO").ToString & "',"
                If tipoBD = "ORACLE" Then
                    sTexto = sTexto & "TO_DATE('" & CDate(Reader("ADIC_DATA").ToString).ToString("dd/MM/yy HH:mm:ss") & "','DD/MM/YY HH24:MI:SS'),'"
                Else
                    sTexto = sTexto & "CAST('" & Reader("ADIC_DATA").ToString & "' AS DATETIME),'"
                End If
                sTexto = sTexto & Reader("ADIC_OPER").ToString & "')"
                Arquivo.WriteLine(sTexto)
                contador = contador + 1
                Progress.Value = contador
            End While
            Reader.Close()
        End If

        ' Closing flushes the writer; the script is complete only after this line.
        Arquivo.Close()
    End Sub

    ''' <summary>
    ''' Runs a script file one line at a time against the local database: it creates the database if
    ''' vBanco is missing, connects, counts lines for the progress bar, then executes each non-blank
    ''' line. SQL errors are written to IMPORT_LOG.TXT, and the result is True only when no log file
    ''' exists at the end.
    ''' </summary>
    Public Function Importar_OS(ByVal Progress As System.Windows.Forms.ProgressBar, ByVal Mensagem As System.Windows.Forms.Label, ByVal Botao As System.Windows.Forms.Button, ByVal sArquivo As String) As Boolean
        Dim Conta As Integer
        Dim NTotal As Integer
        Dim iAlerta As StreamWriter
        Dim Arquivo As StreamReader
        Dim vLog As String

        vLog = cls.AppPath & "\IMPORT_LOG.TXT"
        iAlerta = Nothing
        ' Setting the return value first makes the cancel path's Exit Function return False.
        Importar_OS = False

        If Not File.Exists(vBanco) Then cls.Cria_Banco()
        Conecta_Banco()
        Dim ae As SqlCeError

        If File.Exists(sArquivo) Then
            Progress.Visible = True
            ' The previous log is deleted, so the log's presence at the end reflects only this
            ' run.
            If File.Exists(vLog) Then File.Delete(vLog)

            NTotal = 0
            ' The first pass only counts lines; the file is reopened below because StreamReader
            ' cannot rewind here.
            Arquivo = New StreamReader(sArquivo, System.Text.Encoding.Default)
            sSql = Arquivo.ReadLine
            While sSql IsNot Nothing
                NTotal = NTotal + 1
                sSql = Arquivo.ReadLine
            End While
            Arquivo.Close()
            Progress.Minimum = 0
            Progress.Maximum = NTotal
            Botao.Text = "Cancelar"

            Arquivo = New StreamReader(sArquivo, System.Text.Encoding.Default)
            sSql = Arquivo.ReadLine
            Conta = 0

            While sSql IsNot Nothing
                ' DoEvents lets pending UI events run between lines, such as one that changes
                ' Botao.Text to "Cancelando", which the check below turns into a stop.
                Application.DoEvents()
                vCmd.CommandText = sSql
                Try
                    ' Each line must be one complete statement. Blank lines still count toward
                    ' progress but are not sent.
                    If sSql.Trim <> "" Then vCmd.ExecuteNonQuery()
                Catch ex As SqlCeException
                    ' Failures on DROP lines are not logged, so a script may drop tables that do
                    ' not exist yet. The test is case-sensitive on the first four trimmed
                    ' characters.
                    If Left(sSql.Trim, 4) <> "DROP" Then
                        ' The log is created on the first logged error; after that File.Exists is
                        ' True and the same writer is reused.
                        If Not File.Exists(vLog) Then iAlerta = File.CreateText(vLog)
                        iAlerta.WriteLine("Erro na instrução abaixo:" & vbCrLf)
                        iAlerta.WriteLine(sSql & vbCrLf)
                        iAlerta.WriteLine("Mensagem:" & vbCrLf)
                        For Each ae In ex.Errors
                            iAlerta.WriteLine(ae.Message)
                        Next

                        iAlerta.WriteLine("==========================" & vbCrLf)
                    End If
                End Try
                If Botao.Text = "Cancelando" Then
                    Exit While
                End If
                Conta = Conta + 1
                Progress.Value = Conta
                sSql = Arquivo.ReadLine
                Mensagem.Text = "Importando " & Trim(Conta) & " de " & Trim(NTotal) & " registros..."
            End While
            If Not iAlerta Is Nothing Then iAlerta.Close()
            Arquivo.Close()
            ' After a cancel, Botao.Text stays "Cancelando" and no success or failure message is
            ' shown.
            If Botao.Text = "Cancelando" Then
                MsgBox("Importação cancelada pelo usuário", MsgBoxStyle.Critical, "Atenção!")
                Exit Function
            End If
            Botao.Text = "Importar"
            If Not File.Exists(vLog) Then
                MsgBox("Dados importados com sucesso", MsgBoxStyle.Exclamation, "Concluído")

                Return True
            Else
                MsgBox("Houve erro na importação dos dados, verifique o arquivo " & vLog, MsgBoxStyle.Critical, "Erro")
                Return False
            End If
        Else
            MsgBox("Arquivo de importação não foi encontrado", MsgBoxStyle.Critical, "Erro")
            Return False
        End If

    End Function
    ''' <summary>
    ''' The Lista_ helpers bind a ComboBox to one table through Lista_Combo; Where is passed on as a
    ''' raw SQL condition, and only Lista_FN adds an ORDER BY, on FN_NOME.
    ''' </summary>
    Public Sub Lista_MN(ByVal Combo_MN As ComboBox, Optional ByVal Where As String = Nothing)
        Lista_Combo(Combo_MN, "SMIMN", "MN_TITULO", "MN_CODIGO", Where)
    End Sub
    Public Sub Lista_FN(ByVal Combo_FN As ComboBox, Optional ByVal Where As String = Nothing)
        Lista_Combo(Combo_FN, "SMIFN", "FN_NOME", "FN_CODIGO", Where, "FN_NOME")
    End Sub
    Public Sub Lista_TA(ByVal Combo_TA As ComboBox, Optional ByVal Where As String = Nothing)
        Lista_Combo(Combo_TA, "SMITA", "TA_DESCRIC", "TA_CODIGO", Where)
    End Sub
    Public Sub Lista_TS(ByVal Combo_TS As ComboBox, Optional ByVal Where As String = Nothing)
        Lista_Combo(Combo_TS, "SMITS", "TS_TITULO", "TS_CODIGO", Where)
    End Sub
    Public Sub Lista_CI(ByVal Combo_CI As ComboBox, Optional ByVal Where As String = Nothing)
        Lista_Combo(Combo_CI, "SMICI", "CI_TITULO", "CI_CODIGO", Where)
    End Sub
    ''' <summary>
    ''' Uses loc_codigo both as value and as display column.
    ''' </summary>
    Public Sub Lista_CL(ByVal Combo_CL As ComboBox, Optional ByVal Where As String = Nothing)
        Lista_Combo(Combo_CL, "SMICL_COMPLETO", "loc_codigo", "loc_codigo", Where)
    End Sub
    Public Sub Lista_SRC(ByVal Combo_SRC As ComboBox, Optional ByVal Where As String = Nothing)
        Lista_Combo(Combo_SRC, "SMIEQP", "SRC_CODIGO", "SRC_CODIGO", Where)
    End Sub
    Public Sub Lista_EF(ByVal Combo_EF As ComboBox, Optional ByVal Where As String = Nothing)
        Lista_Combo(Combo_EF, "SMIEF", "EF_TITULO", "EF_CODIGO", Where)
    End Sub
    Public Sub Lista_OS(ByVal Combo_OS As ComboBox, Optional ByVal Where As String = Nothing)
        Lista_Combo(Combo_OS, "SMIOS", "OS_TITULO", "OS_CODIGO", Where)
    End Sub
    Public Sub Lista_MT(ByVal Combo_MT As ComboBox, Optional ByVal Where As String = Nothing)
        Lista_Combo(Combo_MT, "SMIMT", "MT_TITULO", "MT_CODIGO", Where)
    End Sub
    Public Sub Lista_VI(ByVal Combo_VI As ComboBox, Optional ByVal Where As String = Nothing)
        Lista_Combo(Combo_VI, "SMIVI", "VI_TITULO", "VI_CODIGO", Where)
    End Sub
    Public Sub Lista_MI(ByVal Combo_MI As ComboBox, Optional ByVal Where As String = Nothing)
        Lista_Combo(Combo_MI, "SMIMI", "MI_TITULO", "MI_CODIGO", Where)
    End Sub
    ''' <summary>
    ''' Builds "SELECT distinct Valor, Display+' ('+RTRIM(Valor)+')' Display FROM Tabela", so the
    ''' shown text carries the code. For example, title "Pump" and code "01  " show as "Pump (01)".
    ''' Condicao and Order are appended as raw SQL after WHERE and ORDER BY.
    ''' </summary>
    Public Sub Lista_Combo(ByVal Combo As ComboBox, ByVal Tabela As String, ByVal Display As String, ByVal Valor As String, Optional ByVal Condicao As String = Nothing, Optional ByVal Order As String = Nothing)
        Dim tData As DataTable
        Dim Ret As SqlCeDataAdapter

        tData = New DataTable()
        ' DataSource is cleared first so the combo drops its old binding before ValueMember and
        ' DisplayMember are set again.
        Combo.DataSource = Nothing

        cls.vCmd.CommandText = "SELECT distinct " & Valor & "," & Display & "+' ('+ RTRIM(" & Valor & ")+')' " & Display & " FROM " & Tabela
        If Condicao IsNot Nothing Then
            cls.vCmd.CommandText = cls.vCmd.CommandText & " WHERE " & Condicao
        End If
        If Order IsNot Nothing Then
            cls.vCmd.CommandText = cls.vCmd.CommandText & " ORDER BY " & Order
        End If
        Try
            Ret = New SqlCeDataAdapter(cls.vCmd)
            Ret.Fill(tData)
            Combo.ValueMember = Valor
            Combo.DisplayMember = Display
            ' DataSource is assigned last, after the member names, so the new table binds with the
            ' correct value and display columns. On a SQL error the combo stays unbound.
            Combo.DataSource = tData
        Catch ex As SqlCeException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro")
        End Try
    End Sub

    ''' <summary>
    ''' Rejects orders whose status text is PLANEJADA or PROGRAMADA. Otherwise it sets the order to
    ''' status '7' with reason MN_CODIGO, clears real week and date, and stamps the user and time.
    ''' It then adds an SMIOSP history row, which Exportar_Dados exports. Returns True even if
    ''' Executa_SQL showed an error.
    ''' </summary>
    Public Function Informar_NReal(ByVal vOS_CODIGO As String, ByVal vMN_CODIGO As String, ByVal vOS_STATUS As String) As Boolean
        Dim par(99) As SqlCeParameter

        If vOS_STATUS = "PLANEJADA" Or vOS_STATUS = "PROGRAMADA" Then
            MsgBox("FUNÇÃO NÃO SUPORTADA. SOMENTE PARA OS EMITIDA, EXECUTADA, PARC. EXECUTADA OU NÃO EXECUTADA", MsgBoxStyle.Critical, "Erro")
            Return False
        End If
        sSql = "UPDATE SMIOS SET MN_CODIGO=@MN_CODIGO,OS_STATUS='7',OS_SEM_R=NULL,OS_DATA_R=NULL,MODI_OPER=@USUARIO,MODI_DATA=GETDATE() WHERE OS_CODIGO=@OS_CODIGO "
        par(1) = New SqlCeParameter("@MN_CODIGO", vMN_CODIGO)
        par(2) = New SqlCeParameter("@USUARIO", ReUSUARIO)
        par(3) = New SqlCeParameter("@OS_CODIGO", vOS_CODIGO)
        Executa_SQL(par)

        ' A new array holds new parameter objects for the INSERT instead of reusing those just
        ' bound to the UPDATE.
        par = New SqlCeParameter(99) {}
        sSql = "INSERT INTO SMIOSP (OS_CODIGO,OS_STATUS,MN_CODIGO,MODI_OPER,MODI_DATA) "
        sSql += "VALUES (@OS_CODIGO,'7',@MN_CODIGO,@USUARIO,GETDATE())"
        par(1) = New SqlCeParameter("@OS_CODIGO", vOS_CODIGO)
        par(2) = New SqlCeParameter("@MN_CODIGO", vMN_CODIGO)
        par(3) = New SqlCeParameter("@USUARIO", ReUSUARIO)
        Executa_SQL(par)
        Return True
    End Function

    ''' <summary>
    ''' Marks the order as status '5' with the given data and adds an SMIOSP history row with
    ''' OS_COPIA "S" or "N" and MN_CODIGO NULL. When vOS_COPIA is set, planned quantities are first
    ''' copied into the real ones.
    ''' </summary>
    Public Function Informar_Real(ByVal vOS_CODIGO As String, ByVal vOS_STATUS As String, ByVal vTS_CODIGO As String, ByVal vCI_CODIGO As String, ByVal vEF_CODIGO As String, ByVal vCT_NOME_R As String, ByVal vOS_OBS As String, ByVal vOS_COPIA As Boolean) As Boolean
        Dim par(99) As SqlCeParameter

        sSql = "UPDATE SMIOS SET TS_CODIGO=@TS_CODIGO,CI_CODIGO=@CI_CODIGO,EF_CODIGO=@EF_CODIGO,CT_NOME_R=@CT_NOME_R,OS_OBS=@OS_OBS,MODI_OPER=@USUARIO,MODI_DATA=GETDATE(),OS_STATUS='5' "
        sSql += "WHERE OS_CODIGO=@OS_CODIGO"
        par(1) = New SqlCeParameter("@TS_CODIGO", vTS_CODIGO)
        par(2) = New SqlCeParameter("@CI_CODIGO", vCI_CODIGO)
        par(3) = New SqlCeParameter("@EF_CODIGO", vEF_CODIGO)
        par(4) = New SqlCeParameter("@CT_NOME_R", vCT_NOME_R)
        par(5) = New SqlCeParameter("@OS_OBS", vOS_OBS)
        par(6) = New SqlCeParameter("@USUARIO", ReUSUARIO)
        par(7) = New SqlCeParameter("@OS_CODIGO", vOS_CODIGO)
        Executa_SQL(par)
        par = New SqlCeParameter(99) {}
        ' Only par(1) is filled for the three copy statements; Executa_SQL stops at par(2), which
        ' is Nothing, so they bind @OS_CODIGO alone.
        par(1) = New SqlCeParameter("@OS_CODIGO", vOS_CODIGO)
        If vOS_COPIA Then
            ' Materials and tools get the planned quantity only where the real one is still 0; the
            ' SMIOS4 manpower hours below are overwritten without that condition.
            sSql = "UPDATE SMIOS2 SET OS_MT_Q_R=OS_MT_Q_P "
            sSql += "WHERE OS_CODIGO=@OS_CODIGO "
            sSql += "AND OS_MT_Q_R=0"
            Executa_SQL(par)
            sSql = "UPDATE SMIOS3 SET OS_FR_Q_R=OS_FR_Q_P "
            sSql += "WHERE OS_CODIGO=@OS_CODIGO "
            sSql += "AND OS_FR_Q_R=0"
            Executa_SQL(par)
            sSql = "UPDATE SMIOS4 SET OS_MO_HM_R=OS_MO_HM_P,"
            sSql += "OS_MO_HR_R=OS_MO_HR_P "
            sSql += "WHERE OS_CODIGO=@OS_CODIGO"
            Executa_SQL(par)
        End If

        sSql = "INSERT INTO SMIOSP (OS_CODIGO,OS_STATUS,TS_CODIGO,CI_CODIGO,EF_CODIGO,CT_NOME_R,OS_OBS,MN_CODIGO,MODI_OPER,MODI_DATA,OS_COPIA) "
        sSql += "VALUES (@OS_CODIGO,'5',@TS_CODIGO,@CI_CODIGO,@EF_CODIGO,@CT_NOME_R,@OS_OBS,NULL,@USUARIO,GETDATE(),@OS_COPIA)"
        ' par(1) still holds @OS_CODIGO, and par(2) to par(8) are filled now, so the INSERT binds
        ' all eight parameters.
        par(2) = New SqlCeParameter("@TS_CODIGO", vTS_CODIGO)
        par(3) = New SqlCeParameter("@CI_CODIGO", vCI_CODIGO)
        par(4) = New SqlCeParameter("@EF_CODIGO", vEF_CODIGO)
        par(5) = New SqlCeParameter("@CT_NOME_R", vCT_NOME_R)
        par(6) = New SqlCeParameter("@OS_OBS", vOS_OBS)
        par(7) = New SqlCeParameter("@USUARIO", ReUSUARIO)
        par(8) = New SqlCeParameter("@OS_COPIA", IIf(vOS_COPIA, "S", "N"))
        Executa_SQL(par)
        Return True
    End Function

    ''' <summary>
    ''' Reads the digits before the dot or comma as hours and those after as minutes, not as a
    ''' fraction, and puts today's date in front. "7.30" becomes "dd/MM/yy 07:30:00", and "7.5"
    ''' gives minutes "05". Input without a separator makes Mid's length -1, which raises an
    ''' exception.
    ''' </summary>
    Public Function formato_hora(ByVal sHora As String) As String
        Dim sHH As String
        Dim sMM As String

        sHora = sHora.Replace(",", ".")
        sHH = Right("00" & Mid(sHora, 1, InStr(sHora, ".") - 1), 2)
        sMM = Right("00" & Mid(sHora, InStr(sHora, ".") + 1), 2)
        Return Format(Now, "dd/MM/yy") & " " & sHH & ":" & sMM & ":00"
    End Function
    ''' <summary>
    ''' Formats an 8-character code as 2:5-1, so "12345678" becomes "12:34567-8".
    ''' </summary>
    Public Function mascara_OS(ByVal sOS_CODIGO As String) As Object
        Return Mid(sOS_CODIGO, 1, 2) & ":" & Mid(sOS_CODIGO, 3, 5) & "-" & Mid(sOS_CODIGO, 8, 1)
    End Function
    ''' <summary>
    ''' Formats a 10-character code as 2:2/5-1, so "1234567890" becomes "12:34/56789-0"; mascara_FI
    ''' applies the same layout.
    ''' </summary>
    Public Function mascara_SS(ByVal sSS_CODIGO As String) As Object
        Return Mid(sSS_CODIGO, 1, 2) & ":" & Mid(sSS_CODIGO, 3, 2) & "/" & Mid(sSS_CODIGO, 5, 5) & "-" & Mid(sSS_CODIGO, 10, 1)
    End Function
    Public Function mascara_FI(ByVal sFI_CODIGO As String) As Object
        Return Mid(sFI_CODIGO, 1, 2) & ":" & Mid(sFI_CODIGO, 3, 2) & "/" & Mid(sFI_CODIGO, 5, 5) & "-" & Mid(sFI_CODIGO, 10, 1)
    End Function
    ''' <summary>
    ''' Right-aligns the trimmed text in four spaces and splits it 2/2: "0915" gives "09/15", and
    ''' "915" gives " 9/15".
    ''' </summary>
    Public Function mascara_semana(ByVal sSemana As String) As Object
        Dim sSem As String = Right(Space(4) & Trim(sSemana), 4)
        Return Mid(sSem, 1, 2) & "/" & Mid(sSem, 3, 2)
    End Function
    ''' <summary>
    ''' Left-pads with zeros to four digits and splits as HH:MM, so "930" becomes "09:30".
    ''' </summary>
    Public Function mascara_hora(ByVal sHora As String) As Object
        Dim sHHMM As String = Right("0000" & Trim(sHora), 4)
        Return Mid(sHHMM, 1, 2) & ":" & Mid(sHHMM, 3, 2)
    End Function

    ''' <summary>
    ''' Returns column sCampo of the first row in sTabela where sOrigem equals sValor. An empty
    ''' sValor returns "" without querying, while no row or an error returns Nothing. A NULL column
    ''' returns DBNull.Value. The names are concatenated into the SQL, and vCmd's text and
    ''' parameters are replaced.
    ''' </summary>
    Public Function f_decod(ByVal sOrigem As String, ByVal sValor As String, ByVal sTabela As String, ByVal sCampo As String) As Object
        Dim sSql As String
        Dim Reader As SqlCeDataReader
        Dim oRetorno As Object

        If sValor = "" Then Return ""
        sSql = "SELECT " & sCampo & " FROM " & sTabela & " WHERE " & sOrigem & "=@VALOR"
        vCmd.CommandText = sSql
        vCmd.Parameters.Clear()
        vCmd.Parameters.Add(New SqlCeParameter("@VALOR", sValor))
        Try
            Reader = vCmd.ExecuteReader
            If Reader.Read Then
                oRetorno = Reader(sCampo)
            Else
                oRetorno = Nothing
            End If
            Reader.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro")
            oRetorno = Nothing
        End Try
        Return oRetorno
    End Function

    'Sub para nulos
    Public Function nvl(Optional ByVal oValor As Object = "", Optional ByVal oNulo As Object = "") As Object
        If oValor Is Nothing Then
            Return oNulo
        Else
            Return oValor
        End If
    End Function
    ''' <summary>
    ''' A VB Declare marks the call to set the last Win32 error, which lets GetDeviceID read the
    ''' failure reason through Marshal.GetLastWin32Error.
    ''' </summary>
    Public Declare Function KernelIoControl Lib "CoreDll.dll" ( _
        ByVal dwIoControlCode As Int32, ByVal lpInBuf As IntPtr, _
        ByVal nInBufSize As Int32, ByVal lpOutBuf() As Byte, _
        ByVal nOutBufSize As Int32, ByRef lpBytesReturned As Int32) _
        As Boolean
    Shared METHOD_BUFFERED As Integer = &H0
    Shared FILE_ANY_ACCESS As Integer = &H0
    Shared FILE_DEVICE_HAL As Integer = &H101
    ''' <summary>
    ''' Combines device type, access, function and method into one control code: (0x101 &lt;&lt; 16)
    ''' | (0 &lt;&lt; 14) | (21 &lt;&lt; 2) | 0 = 0x01010054.
    ''' </summary>
    Shared IOCTL_HAL_GET_DEVICEID As Integer = _
        (((FILE_DEVICE_HAL) << 16) Or ((FILE_ANY_ACCESS) << 14) Or _
        ((21) << 2) Or (METHOD_BUFFERED))
    Const ERROR_NOT_SUPPORTED As Integer = 50
    Const ERROR_INSUFFICIENT_BUFFER As Integer = 122
    'Sub para recuperar o device id do Pocket PC
    Public Function GetDeviceID() As String
        Dim bOK As Boolean = False
        Dim nBytesReturned As Int32 = 0
        Dim nPresetIdSize As Integer = 20
        Dim bID() As Byte = New [Byte](nPresetIdSize - 1) {}
        Dim dwPresetIdOffset, dwPresetIdSize, diCustOffset, diCustSize, i, LEr As Integer


        ' Set input value = array size.
        Dim dwOutID As Integer = bID.Length
        ' The first four bytes carry the buffer size as input, and the kernel reports the needed
        ' size in the same place.
        System.BitConverter.GetBytes(dwOutID).CopyTo(bID, 0)

        ' Call IOCTL_HAL_GET_DEVICEID to obtain the device ID.
        nBytesReturned = 0
        Do While Not bOK
            If KernelIoControl(IOCTL_HAL_GET_DEVICEID, IntPtr.Zero, 0, _
                bID, dwOutID, nBytesReturned) Or cls.bEmulador Then
                bOK = True
            Else
                LEr = Marshal.GetLastWin32Error()
                Select Case LEr
                    Case ERROR_NOT_SUPPORTED
                        Throw New NotSupportedException( _
                            "IOCTL_HAL_GET_DEVICEID is not supported " & _
                            "on this device", New Win32Exception(LEr))
                    Case ERROR_INSUFFICIENT_BUFFER
                        ' Update output buffer size and try again.
                        dwOutID = BitConverter.ToInt32(bID, 0)
                        ' New Byte(n) holds n+1 elements, one more than the reported size, and the
                        ' size prefix is written again before retrying.
                        bID = New Byte(dwOutID) {}
                        System.BitConverter.GetBytes(dwOutID).CopyTo(bID, 0)
                    Case Else
                        ' Unexpected error.
                        Throw New Win32Exception(LEr, "Unexpected error")
                End Select

            End If
        Loop


        ' Extract the device ID information from the returned structure.

        dwPresetIdOffset = BitConverter.ToInt32(bID, 4)
        dwPresetIdSize = BitConverter.ToInt32(bID, 8)
        diCustOffset = BitConverter.ToInt32(bID, 12)
        diCustSize = BitConverter.ToInt32(bID, 16)

        ' Create a buffer for the hexadecimal DeviceId string.
        Dim stringBuffer As New StringBuilder()

        ' Convert the prefix into a string and append it to the device ID.
        For i = dwPresetIdOffset To dwPresetIdOffset + dwPresetIdSize - 1
            stringBuffer.Append(String.Format("{0:X2}", bID(i)))
        Next
        stringBuffer.Append("-")

        ' Convert the suffix into a string and append it to the device ID.
        For i = diCustOffset To diCustOffset + diCustSize - 1
            stringBuffer.Append(String.Format("{0:X2}", bID(i)))
        Next
        Return stringBuffer.ToString()
    End Function
    ''' <summary>
    ''' Each list entry is one type letter followed by a device ID compared exactly with PocketID,
    ''' so PocketID has the same form as GetDeviceID's result. It returns "S" plus the matching
    ''' entry's letter. With no match it returns "N" plus the last entry's letter, because
    ''' PocketType is set before each comparison.
    ''' </summary>
    Public Function CheckDeviceID(ByVal PocketID As String) As String
        Dim ID_List As Queue
        Dim ID_Item As String
        Dim Resp As Boolean
        Dim PocketType As String

        ID_List = New Queue
        Resp = False
        PocketType = ""

        ID_List.Enqueue("P88E4E7D3621007A14800-0050BF1977E0")
        ID_List.Enqueue("P94EDEF9684540A816800-0050BF1977E0")
        ID_List.Enqueue("P50006F0063006B0065007400500043000000-00")
        ID_List.Enqueue("P50006F0063006B0065007400500043000000-4B53323000")
        ID_List.Enqueue("P061138326B41FA114800-0050BF1977E0")
        ID_List.Enqueue("P151138326B41B3B10800-0050BF1977E0")
        ID_List.Enqueue("P7D3B1B0F180C03F16800-0050BF1977E0")
        ID_List.Enqueue("P181B250F180C0391A800-0050BF1977E0")
        ID_List.Enqueue("PA7311E061B0304E11800-0050BF1977E0")
        ID_List.Enqueue("P771E0405100C03D1B800-0050BF1977E0")
        ID_List.Enqueue("P2113170D0C0566215800-0050BFE45CE5")
        ID_List.Enqueue("P1A240816050632211800-0050BFE45CE5")
        ID_List.Enqueue("P28370916050619111800-0050BFE45CE5")
        ID_List.Enqueue("P01180016050627211800-0050BFE45CE5")
        ID_List.Enqueue("P232B0C0308052C214800-0050BFE45CE5")
        ID_List.Enqueue("P14110016050631211800-0050BFE45CE5")
        ID_List.Enqueue("P0911001605062C211800-0050BFE45CE5")
        ID_List.Enqueue("P07623C002A46F3817800-0050BF7A60E2")
        ID_List.Enqueue("P0030BD2EAF98-010810616240AF886B46")
        ID_List.Enqueue("A1C120B1A06061F119800-0050BFE45CE5")
        ID_List.Enqueue("P50006F0063006B0065007400500043000000-4D534D37585858414134373031444400")
        ID_List.Enqueue("P50006F0063006B0065007400500043000000-4D534D37585858363746303136313400")

        For Each ID_Item In ID_List
            PocketType = Mid(ID_Item, 1, 1)
            If Mid(ID_Item, 2) = PocketID Then
                Resp = True
                Exit For
            End If
        Next
        Return IIf(Resp, "S", "N") & PocketType
    End Function

    ''' <summary>
    ''' Folder of the running assembly; the export script, the import log and the database path are
    ''' built from it.
    ''' </summary>
    Public Function AppPath() As String
        Dim sAppPath As String = System.IO.Path.GetDirectoryName( _
        System.Reflection.Assembly.GetExecutingAssembly().Location)

        Return sAppPath
    End Function


    'Form modal para o netcf
    Public Sub loadForm(ByVal frm As Form, ByVal myForm As Form)
        Dim sTitulo As String = myForm.Text
        myForm.Text = String.Empty
        frm.ShowDialog()
        frm.Dispose()
        myForm.Text = sTitulo
    End Sub

End Class
