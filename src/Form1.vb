' Lets the user pick a folder, then lists the files directly inside it whose extension matches and
' whose name contains the search text. The Localizar click checks the inputs, ProcuraArquivos
' shows the names and a count, and LocalizarArquivos builds the list.
Imports System.IO
Public Class Form1

    Private Sub btnProcurarEm_Click(sender As Object, e As EventArgs) Handles btnProcurarEm.Click
        fbd1.Description = "Selecione uma pasta de origem da busca"
        fbd1.RootFolder = Environment.SpecialFolder.MyComputer
        fbd1.ShowNewFolderButton = True
        ' Cancelling the dialog leaves the previous origin path in place.
        If fbd1.ShowDialog() = DialogResult.OK Then
            txtOrigem.Text = fbd1.SelectedPath
        End If
    End Sub

    Private Sub btnLocalizar_Click(sender As Object, e As EventArgs) Handles btnLocalizar.Click
        txtResultado.Text = ""
        ' Fewer than 3 characters in the criterion stops the search early, so an empty criterion
        ' never reaches the checks below.
        If txtCriterio.Text.Length < 3 Then
            MsgBox("Informe no mínomo 3 caracteres")
            Exit Sub
        End If
        ' Se pelo menos uma delas está vazia
        If Not (String.IsNullOrEmpty(txtOrigem.Text) Or
            String.IsNullOrEmpty(txtExtensao.Text) Or
            String.IsNullOrEmpty(txtCriterio.Text)) Then
            ProcuraArquivos(txtOrigem.Text, txtExtensao.Text, txtCriterio.Text)
        Else
            MessageBox.Show("Defina a pasta incial de busca e/ou o padrão de arquivos", "Erro", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub ProcuraArquivos(ByVal pastaOrigem As String, ByVal extensao As String, ByVal padrao As String)
        Try
            ' Only the chosen folder is searched; subfolders are skipped.
            Dim Listalocalizados = LocalizarArquivos(pastaOrigem, SearchOption.TopDirectoryOnly, extensao, padrao)
            ' The list is built in full before any name is added, so a failing search leaves the
            ' results box empty.
            For Each ArqInf As IO.FileInfo In Listalocalizados
                txtResultado.Text += ArqInf.Name + vbCrLf
            Next
            MessageBox.Show("Foram encontrados " + Listalocalizados.Count.ToString + " arquivos.")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Function LocalizarArquivos(ByVal diretorio As String, recursive As SearchOption, ByVal ext As String, ByVal palavra_no_nome_do_arquivo As String) As List(Of FileInfo)
        ' Leading "*" is stripped and re-added, so "*.txt" and ".txt" both become "*.txt", and
        ' "txt" becomes "*txt". The name test is case-insensitive and runs on the file's name only.
        Return Directory.GetFiles(diretorio, "*" & If(ext.StartsWith("*"), ext.Substring(1), ext), recursive).Where(Function(a) Path.GetFileName(a).ToLower.Contains(palavra_no_nome_do_arquivo.ToLower)).Select(Function(p) New FileInfo(p)).ToList
    End Function

End Class
