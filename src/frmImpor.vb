''' <summary>
''' Lets the user choose a data file and imports it through cls.Importar_OS, passing the progress
''' bar, message label, import button and file path. The button's caption doubles as state, so
''' clicking it again while it does not read "Importar" only relabels it "Cancelando". Importado
''' records whether the import reported success.
''' </summary>
Public Class frmImpor
    ''' <summary>
    ''' Stays False when the file is missing, the user declines, or Importar_OS returns False.
    ''' </summary>
    Public Importado As Boolean = False

    Private Sub btnSAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSAIR.Click
        Me.Close()
    End Sub

    Private Sub frmImpor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.fldImport.InitialDirectory = cls.AppPath
        Me.fldImport.FileName = "SOLLAVIK_IMPORT.DAT"

        Me.txtArquivo.Text = cls.AppPath & "\SOLLAVIK_IMPORT.DAT"
    End Sub

    Private Sub btn_IMPORTAR_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_IMPORTAR.Click

        Dim Apagar As Boolean = False

        ' Any other caption means an import is under way, so the click falls to the relabel
        ' branch.
        If Me.btn_IMPORTAR.Text = "Importar" Then
            If Not IO.File.Exists(Me.txtArquivo.Text) Then
                MsgBox("Arquivo de importação não foi encontrado", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Atenção!")
                Exit Sub
            End If

            ' Confirmation is asked only when cls.vBanco already exists as a file; otherwise the
            ' import proceeds without asking.
            If IO.File.Exists(cls.vBanco) Then
                If MsgBox("Esse processo irá apagar os dados já existentes. Deseja prosseguir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atenção!!!") = MsgBoxResult.Yes Then
                    Apagar = True
                End If
            Else
                Apagar = True
            End If

            If Apagar Then
                If cls.Importar_OS(prgImport, lblMensagem, btn_IMPORTAR, txtArquivo.Text) Then
                    Importado = True
                End If

                ' The form closes after any attempted import, successful or not.
                Me.Close()
            End If
        Else
            btn_IMPORTAR.Text = "Cancelando"
        End If


    End Sub

    Private Sub btnProcurar_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcurar.Click

        If Me.fldImport.ShowDialog() = DialogResult.OK And Me.fldImport.FileName <> "" Then
            Me.txtArquivo.Text = Me.fldImport.FileName
        End If

    End Sub
End Class
