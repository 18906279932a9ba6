' Builds a Setup.ini for CEAppManager from a folder of .cab files. Picking a folder stores its
' path, gathers the .cab names into a comma list and fills the description from a file name.
' Generating then validates the fields and writes the version, component name, description and cab
' list into Setup.ini in that folder. The folder path and cab list are shared between the two
' handlers, so a folder must be picked before generating.
Imports System.Text

Public Class frmGeraSetup

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private NomeArq, invStr As String
    Private DirApp As String
    ''' <summary>
    ''' Holds the .cab names, each followed by a comma, including the last one.
    ''' </summary>
    Private lstArqs As New StringBuilder


    Private Sub btnAbirArquivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbirArquivo.Click

        FBrowserDialog.ShowDialog()
        If FBrowserDialog.SelectedPath <> "" Then
            DirApp = FBrowserDialog.SelectedPath
            Me.txtArquivo.Text = FBrowserDialog.SelectedPath
            ' Clearing the list stops names from a previously chosen folder piling up.
            lstArqs.Length = 0
            Me.txtDescricao.Text = ""
            Dim dir As New System.IO.DirectoryInfo(FBrowserDialog.SelectedPath)

            Dim Files As System.IO.FileInfo
            For Each Files In dir.GetFiles("*.cab")
                lstArqs.Append(Files.Name & ",")
                ' InStr is 1-based, so for "App_ARM.cab" posSep is 4 and Substring(0, 3) gives
                ' "App". With several files, the last one listed sets the description.
                Dim posSep As Integer = InStr(Files.Name, "_")
                If posSep > 0 Then
                    Me.txtDescricao.Text = Files.Name.Substring(0, posSep - 1)
                Else
                    Me.txtDescricao.Text = Files.Name
                End If
            Next
        Else
            Me.txtArquivo.Text = ""
        End If

    End Sub

    Private Sub btnGerarArquivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGerarArquivo.Click
        Try

            If ValidaCampos() Then
                ' Passing False overwrites any existing Setup.ini instead of appending to it.
                Using sw As New IO.StreamWriter(DirApp & "\Setup.ini", False)

                sw.WriteLine("[CEAppManager]")
                sw.WriteLine("Version      = " & Me.txtVersao.Text)
                sw.WriteLine("Component    = " & Me.txtNomeAplicacao.Text)
                sw.WriteLine("")
                sw.WriteLine("[App]")
                sw.WriteLine("Description  = " & Me.txtDescricao.Text)
                ' Drops the trailing comma left after the last name by the folder handler.
                sw.WriteLine("CabFiles     = " & lstArqs.ToString.Substring(0, lstArqs.ToString.Length - 1))


                End Using
                MsgBox("Arquivo Setup.ini gerado com sucesso no diretório da aplicação selecionada.", MsgBoxStyle.Information, "Atenção")
                ' Clearing these makes the next generate fail validation until a folder is picked
                ' again.
                Me.txtArquivo.Text = ""
                Me.txtDescricao.Text = ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub


    Function ValidaCampos() As Boolean

        'Verifica Path
        If Me.txtArquivo.Text.Trim = "" Then

            MsgBox("Você deve selecionar um diretório que contenha os arquivos de instalação (.CAB) para cada versão de processador.", MsgBoxStyle.Exclamation, "Erro")

            Return False

        Else
            ' The folder handler fills the description only when a .cab was found, so an empty one
            ' here means none were listed.
            If Me.txtDescricao.Text = "" Then
                MsgBox("Verifique se o diretório selecionado contém arquivos .CAB validos.", MsgBoxStyle.Exclamation, "Erro")
                Return False
            End If
        End If

        Return True

    End Function

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Application.Exit()

    End Sub


    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New frmGeraSetup())
    End Sub

End Class
