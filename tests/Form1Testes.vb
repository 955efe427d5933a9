' Testes pelo formulário, como o usuário o usa: campos preenchidos e botões clicados. Cada caixa de
' mensagem ou diálogo que se abre é lida e respondida por um Timer, para que nenhum teste fique parado.
Public Class Form1Testes
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own randomly named temporary folder, so no two tests share files, and
    ''' Dispose deletes it with everything inside.
    ''' </summary>
    Private ReadOnly pasta As String = Path.Combine(Path.GetTempPath(), "teste" & Path.GetRandomFileName())
    ''' <summary>
    ''' xUnit creates a new instance for each test, so every test starts with a fresh form and an
    ''' empty message list.
    ''' </summary>
    Private ReadOnly form As New Form1()
    Private ReadOnly mensagens As New List(Of String)

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(pasta, "sub"))
        ' Only RelTESTE1.txt matches "teste" without regard to case and has a .txt extension.
        ' testetxt has no dot, teste2.log has the wrong extension, and sub\teste3.txt is in a
        ' subfolder that the searches never list.
        For Each nome In {"RelTESTE1.txt", "outro.txt", "teste2.log", "testetxt", Path.Combine("sub", "teste3.txt")}
            File.WriteAllText(Path.Combine(pasta, nome), "")
        Next
        ' Showing the form puts it in Application.OpenForms, which is why Responder has to skip it
        ' by reference.
        form.Show()
        form.txtOrigem.Text = pasta
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(pasta, True)
    End Sub

    ' Executa a ação; cada janela que ela abre tem seu texto guardado em mensagens e é fechada pelo botão resposta.
    Private Sub Responder(acao As Action, Optional resposta As String = "OK")
        Dim respondidas As New List(Of Form)
        ' A WinForms Timer ticks through the message loop, and modal dialogs run their own loop.
        ' Its Tick therefore still fires while acao is blocked inside a MsgBox or ShowDialog.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                ' The snapshot taken by ToList keeps closing windows from changing the collection
                ' mid-loop. The respondidas list keeps a window that has not closed yet from being
                ' recorded again on the next tick.
                For Each janela In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot form AndAlso Not respondidas.Contains(f)).ToList
                    respondidas.Add(janela)
                    Dim texto = janela.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    ' When the window has no msgbox_text field, its title and the text of every
                    ' nested control are recorded, joined by "|".
                    mensagens.Add(If(texto IsNot Nothing, CStr(texto.GetValue(janela)), janela.Text & "|" & String.Join("|", Controles(janela).Select(Function(c) c.Text))))
                    Dim botao = Controles(janela).OfType(Of Button).FirstOrDefault(Function(b) b.Text = resposta)
                    ' If no button's text exactly matches resposta, the window is simply closed
                    ' instead.
                    If botao Is Nothing Then janela.Close() Else botao.PerformClick()
                Next
            End Sub
        timer.Start()
        acao()
        timer.Dispose()
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first, yielding each parent before its children.
    ''' </summary>
    Private Iterator Function Controles(pai As Control) As IEnumerable(Of Control)
        For Each c As Control In pai.Controls
            Yield c
            For Each filho In Controles(c)
                Yield filho
            Next
        Next
    End Function

    Private Function Resultado() As String()
        ' Sorting makes the assertions independent of the order in which the files are enumerated.
        Return form.txtResultado.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).OrderBy(Function(n) n).ToArray
    End Function

    <Fact>
    Sub AbreAJanelaPrincipal()
        ' The entry point opens another main window, which is the only one captured. Its joined
        ' control texts must contain every label below.
        Responder(Sub() GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing))
        For Each texto In {"Localiza arquivo por parte do nome", "Procurar em", "Extensão do arquivo", "Procurar por", "...", "Localizar"}
            Assert.Contains(texto, mensagens.Single)
        Next
    End Sub

    <Fact>
    Sub EscolheAPastaNoDialogo()
        form.txtOrigem.Text = ""
        form.fbd1.SelectedPath = pasta
        Responder(AddressOf form.btnProcurarEm.PerformClick)
        Assert.Equal(pasta, form.txtOrigem.Text)
        form.fbd1.SelectedPath = Path.GetTempPath()
        ' Cancelling keeps the earlier path even though SelectedPath now differs. mensagens(0)
        ' comes from the first dialog.
        Responder(AddressOf form.btnProcurarEm.PerformClick, "Cancel")
        Assert.Equal(pasta, form.txtOrigem.Text)
        Assert.Contains("Selecione uma pasta de origem da busca", mensagens(0))
    End Sub

    <Fact>
    Sub ListaOsArquivosDaPastaPeloNome()
        form.txtCriterio.Text = "Teste"
        form.txtResultado.Text = "busca anterior"
        Responder(AddressOf form.btnLocalizar.PerformClick)
        Assert.Equal("RelTESTE1.txt" & vbCrLf, form.txtResultado.Text)
        Assert.Equal({"Foram encontrados 1 arquivos."}, mensagens)
    End Sub

    ' "*.txt" e ".txt" buscam a extensão; "txt" vira "*txt" e acha também o nome que só termina em txt.
    <Fact>
    Sub AceitaAsFormasDaExtensao()
        form.txtCriterio.Text = "teste"
        form.txtExtensao.Text = ".txt"
        Responder(AddressOf form.btnLocalizar.PerformClick)
        Assert.Equal({"RelTESTE1.txt"}, Resultado())
        form.txtExtensao.Text = "txt"
        Responder(AddressOf form.btnLocalizar.PerformClick)
        ' With "txt", the pattern "*txt" also matches testetxt, which has no extension.
        Assert.Equal({"RelTESTE1.txt", "testetxt"}, Resultado())
    End Sub

    <Fact>
    Sub RecusaABuscaSemDadosValidos()
        form.txtResultado.Text = "busca anterior"
        form.txtCriterio.Text = "ab"
        Responder(AddressOf form.btnLocalizar.PerformClick)
        form.txtCriterio.Text = "teste"
        form.txtExtensao.Text = ""
        Responder(AddressOf form.btnLocalizar.PerformClick)
        form.txtExtensao.Text = "*.txt"
        form.txtOrigem.Text = Path.Combine(pasta, "naoexiste")
        Responder(AddressOf form.btnLocalizar.PerformClick)
        Assert.Equal("", form.txtResultado.Text)
        ' Each of the three rejections produces exactly one message, and the first one already
        ' cleared "busca anterior".
        Assert.Equal(3, mensagens.Count)
        Assert.Equal("Informe no mínomo 3 caracteres", mensagens(0))
        Assert.Equal("Defina a pasta incial de busca e/ou o padrão de arquivos", mensagens(1))
        Assert.Contains("naoexiste", mensagens(2))
    End Sub
End Class
