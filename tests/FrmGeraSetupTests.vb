''' <summary>
''' Tests the window that writes a Setup.ini by clicking its buttons from code. Each test instance
''' seeds a fresh temporary folder with two .cab files and a text file, and Dispose closes the
''' window and deletes that folder. Clicar clicks a button while a timer closes every other open
''' form and records its caption in Fechadas, so a test can assert which dialogs a click raised.
''' Escolher uses Clicar to pick a folder, then clears Fechadas so only later clicks are checked.
''' </summary>
Public Class FrmGeraSetupTests
    Implements IDisposable

    ''' <summary>
    ''' A random name under the temp folder keeps separate runs from sharing files.
    ''' </summary>
    Private ReadOnly Pasta As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Janela As New frmGeraSetup()
    ' Captions of the dialogs and message boxes that a click opened, in order.
    Private ReadOnly Fechadas As New List(Of String)

    Public Sub New()
        Directory.CreateDirectory(Pasta)
        ' Both .cab names share the "Estoque" prefix that the tests expect as the description, and
        ' leia.txt must stay out of the CabFiles line.
        For Each nome In {"Estoque_ARMV4.cab", "Estoque_MIPS.cab", "leia.txt"}
            File.WriteAllText(Path.Combine(Pasta, nome), "")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Janela.Dispose()
        Directory.Delete(Pasta, True)
    End Sub

    ' Clicks the button while a timer closes each modal window that the click opens.
    Private Sub Clicar(botao As Button)
        ' PerformClick does nothing on a control that cannot be selected, so the window must be
        ' shown first.
        If Not Janela.Visible Then Janela.Show()
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' Closing a form removes it from OpenForms, so the loop walks
                                   ' backwards to keep the remaining indexes valid.
                                   For i = Application.OpenForms.Count - 1 To 0 Step -1
                                       Dim aberta = Application.OpenForms(i)
                                       If aberta IsNot Janela Then Fechadas.Add(aberta.Text) : aberta.Close()
                                   Next
                               End Sub
        timer.Start()
        ' A modal dialog runs its own message loop, so the timer still ticks while this call is
        ' blocked.
        botao.PerformClick()
        timer.Dispose()
    End Sub

    Private Sub Escolher(pastaEscolhida As String)
        Janela.FBrowserDialog.SelectedPath = pastaEscolhida
        Clicar(Janela.btnAbirArquivo)
        Fechadas.Clear()
    End Sub

    <Fact>
    Public Sub Main_AbreAJanelaESairEncerra()
        Dim titulos As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        ' The first tick clicks "Sair"; a second one closes a window that "Sair" left open.
        AddHandler timer.Tick, Sub()
                                   Dim aberta = CType(Application.OpenForms("frmGeraSetup"), frmGeraSetup)
                                   titulos.Add(aberta.Text)
                                   If titulos.Count = 1 Then aberta.btnSair.PerformClick() Else aberta.Close()
                               End Sub
        timer.Start()
        ' Main returns only once the window closes, so titulos holds one entry if "Sair" closed it
        ' and two if the timer had to.
        frmGeraSetup.Main()
        timer.Dispose()
        Assert.Equal({"Gera Setup.ini"}, titulos)
    End Sub

    <Fact>
    Public Sub Procurar_MostraAPastaEADescricaoDosCab()
        Escolher(Pasta)
        Assert.Equal(Pasta, Janela.txtArquivo.Text)
        Assert.Equal("Estoque", Janela.txtDescricao.Text)
    End Sub

    <Fact>
    Public Sub GerarArquivo_EscreveSetupIniNaPasta()
        Escolher(Pasta)
        Escolher(Pasta) ' choosing again must not list the .cab files twice
        Clicar(Janela.btnGerarArquivo)
        Assert.Equal({"Atenção"}, Fechadas)
        Dim linhas = File.ReadAllLines(Path.Combine(Pasta, "Setup.ini"))
        ' The expected array reuses linhas(6) so this check covers the count and the first six
        ' lines.
        Assert.Equal({"[CEAppManager]", "Version      = 1.0", "Component    = App", "",
                      "[App]", "Description  = Estoque", linhas(6)}, linhas)
        ' The folder lists its files in no set order.
        Assert.Contains(linhas(6), {"CabFiles     = Estoque_ARMV4.cab,Estoque_MIPS.cab",
                                    "CabFiles     = Estoque_MIPS.cab,Estoque_ARMV4.cab"})
        ' A successful write leaves both fields empty.
        Assert.Equal("", Janela.txtArquivo.Text)
        Assert.Equal("", Janela.txtDescricao.Text)
    End Sub

    <Fact>
    Public Sub GerarArquivo_SemPastaOuSemCab_MostraErroENaoEscreve()
        Clicar(Janela.btnGerarArquivo)
        Assert.Equal({"Erro"}, Fechadas)
        Dim semCab = Directory.CreateDirectory(Path.Combine(Pasta, "vazia")).FullName
        Escolher(Pasta)
        ' Switching to a folder without .cab files must clear the description taken from the
        ' previous folder.
        Escolher(semCab)
        Assert.Equal("", Janela.txtDescricao.Text)
        Clicar(Janela.btnGerarArquivo)
        Assert.Equal({"Erro"}, Fechadas)
        Assert.False(File.Exists(Path.Combine(semCab, "Setup.ini")))
    End Sub

End Class
