' Edits the action-taken fields of one SMIRI1P row, selected by ID, using the shared connection
' cls.vCN. On load, header labels are filled through cls helpers, four combo boxes are bound to
' lookup tables, and the row's current codes are then selected in them. OK validates, writes all
' five fields back with a single UPDATE, and closes the form. Cancel closes without saving.
Imports System.Data.SqlServerCe

Partial Public Class frmFI_Providencias

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmFI_Providencias_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vFI_CODIGO.Text = cls.mascara_FI(FI_CODIGO)
        ' Turns the stored code into its readable title for display only. The label is never read
        ' back when saving.
        vLOC_CODIGO.Text = cls.f_decod("LOC_CODIGO", LOC_CODIGO, "SMICL_COMPLETO", "LOC_TITULO")
        vVI_CODIGO.Text = cls.f_decod("VI_CODIGO", VI_CODIGO, "SMIVI", "VI_TITULO")

        Dim vDataRow As DataRow
        Dim vDataSetTS As New DataSet
        Dim vDataSetCI As New DataSet
        Dim vDataSetEF As New DataSet
        Dim vDataSetCF As New DataSet

        vDataSetTS = cls.Rec_Dados_DS_TS
        vDataSetCI = cls.Rec_Dados_DS_CI()
        vDataSetEF = cls.Rec_Dados_DS_EF()
        vDataSetCF = cls.Rec_Dados_DS_CF()

        ' Adds an empty row to each lookup before binding, so the list offers a blank choice.
        ' Choosing it leaves the field unset.
        vDataRow = vDataSetTS.Tables(0).NewRow
        vDataSetTS.Tables(0).Rows.Add(vDataRow)
        vTS_CODIGO.DataSource = vDataSetTS.Tables("SMITS")
        vTS_CODIGO.DisplayMember = "TS_TITULO"
        vTS_CODIGO.ValueMember = "TS_CODIGO"

        vDataRow = vDataSetCI.Tables(0).NewRow
        vDataSetCI.Tables(0).Rows.Add(vDataRow)
        vCI_CODIGO.DataSource = vDataSetCI.Tables("SMICI")
        vCI_CODIGO.DisplayMember = "CI_TITULO"
        vCI_CODIGO.ValueMember = "CI_CODIGO"

        vDataRow = vDataSetEF.Tables(0).NewRow
        vDataSetEF.Tables(0).Rows.Add(vDataRow)
        vEF_CODIGO.DataSource = vDataSetEF.Tables("SMIEF")
        vEF_CODIGO.DisplayMember = "EF_TITULO"
        vEF_CODIGO.ValueMember = "EF_CODIGO"

        vDataRow = vDataSetCF.Tables(0).NewRow
        vDataSetCF.Tables(0).Rows.Add(vDataRow)
        vSS_CONFIAB.DataSource = vDataSetCF.Tables("SMICF")
        vSS_CONFIAB.DisplayMember = "CF_DESCRIC"
        vSS_CONFIAB.ValueMember = "CF_CODIGO"

        ' Binding must come before this read, because setting SelectedValue only works once
        ' DataSource and ValueMember exist.
        Dim Query As New SqlCeCommand
        Dim vReader As SqlCeDataReader
        Dim vSQL As String


        vSQL = "SELECT TS_CODIGO,CI_CODIGO,EF_CODIGO,SS_CONFIAB,PROV_REAL FROM SMIRI1P "
        vSQL = vSQL & "WHERE ID=@ID"
        Query.CommandText = vSQL
        Query.Parameters.AddWithValue("@ID", ID)
        Query.Connection = cls.vCN

        Try
            vReader = Query.ExecuteReader()
            If vReader.Read Then
                ' The stored codes are compared as strings against ValueMember. A null column
                ' becomes "", and a code that is not in the lookup leaves the box without a match.
                vTS_CODIGO.SelectedValue = vReader("TS_CODIGO").ToString
                vCI_CODIGO.SelectedValue = vReader("CI_CODIGO").ToString
                vEF_CODIGO.SelectedValue = vReader("EF_CODIGO").ToString
                vSS_CONFIAB.SelectedValue = vReader("SS_CONFIAB").ToString
                ' Maps the stored flag to a list position: "S" gives 1, "N" gives 2, and anything
                ' else, including null, gives 0.
                vPROV_REAL.SelectedIndex = IIf(vReader("PROV_REAL").ToString = "S", 1, IIf(vReader("PROV_REAL").ToString = "N", 2, 0))
            End If
            vReader.Close()
        Catch ex As Exception
            MsgBox("Erro ao carregar o conteudo dos campos", MsgBoxStyle.Critical, "Atenção!")
        End Try
        vTS_CODIGO.Focus()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim Query As New SqlCeCommand
        Dim vSQL As String

        If Valida_Providencia() = False Then
            Exit Sub
        End If

        vSQL = "UPDATE SMIRI1P SET TS_CODIGO=@TS_CODIGO,"
        vSQL = vSQL & "CI_CODIGO=@CI_CODIGO,"
        vSQL = vSQL & "EF_CODIGO=@EF_CODIGO,"
        vSQL = vSQL & "SS_CONFIAB=@SS_CONFIAB,"
        ' The flag is spliced in as a literal, but it can only be 'S' or 'N'. Any text other than
        ' "SIM", including blank, saves as 'N'.
        vSQL = vSQL & "PROV_REAL='" & IIf(vPROV_REAL.Text = "SIM", "S", "N") & "' "
        vSQL = vSQL & "WHERE ID=@ID"

        Query.CommandText = vSQL
        ' Concatenating with "" turns a Nothing or DBNull selection, such as the blank row, into
        ' an empty string, so the parameter is never null.
        Query.Parameters.AddWithValue("@TS_CODIGO", "" & vTS_CODIGO.SelectedValue)
        Query.Parameters.AddWithValue("@CI_CODIGO", "" & vCI_CODIGO.SelectedValue)
        Query.Parameters.AddWithValue("@EF_CODIGO", "" & vEF_CODIGO.SelectedValue)
        Query.Parameters.AddWithValue("@SS_CONFIAB", "" & vSS_CONFIAB.SelectedValue)
        Query.Parameters.AddWithValue("@ID", ID)
        Query.Connection = cls.vCN

        Try
            Query.ExecuteNonQuery()
            MsgBox("Providência informada com sucesso", MsgBoxStyle.Information, "Concluído")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro")
        End Try
        ' The form closes after the update whether it succeeded or failed; on failure the error
        ' text is shown first.
        Me.Close()
    End Sub

    Private Function Valida_Providencia() As Boolean


        ' A blank flag is rejected only when a CI entry is chosen. With CI blank as well, the save
        ' goes through and stores 'N'.
        If vPROV_REAL.Text = "" And vCI_CODIGO.Text <> "" Then
            MsgBox("Especifique se a providência já foi realizada", MsgBoxStyle.Critical, "Atenção")
            vPROV_REAL.Focus()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Resets the selection to none, so a later save writes an empty code for this field.
    ''' </summary>
    Private Sub btnLimpaTS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        vTS_CODIGO.SelectedIndex = -1
        vTS_CODIGO.SelectedIndex = -1
    End Sub

    Private Sub btnLimpaCI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        vCI_CODIGO.SelectedIndex = -1
        vCI_CODIGO.SelectedIndex = -1
    End Sub

    Private Sub btnLimpaEF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        vEF_CODIGO.SelectedIndex = -1
        vEF_CODIGO.SelectedIndex = -1
    End Sub

    Private Sub btnLimpaCF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        vSS_CONFIAB.SelectedIndex = -1
        vSS_CONFIAB.SelectedIndex = -1
    End Sub

End Class
