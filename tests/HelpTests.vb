' Help and the logo hand the user guide and the web address to xdg-open.
Public Class HelpTests
    Inherits WedgeTest

    Private ReadOnly opened As String

    Public Sub New()
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        opened = IO.Path.Combine(folder, "opened")
        IO.File.WriteAllText(IO.Path.Combine(folder, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & opened & """" & vbLf)
        Shell("chmod +x " & IO.Path.Combine(folder, "xdg-open"), AppWinStyle.Hide, True)
        Environment.SetEnvironmentVariable("PATH", folder & ":" & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    Private Function HandedToXdgOpen() As String
        ' Shell starts xdg-open without waiting, so the file is polled for up to five seconds.
        WaitFor(Function() IO.File.Exists(opened))
        Return IO.File.ReadAllText(opened).TrimEnd()
    End Function

    <Fact>
    Public Sub HelpOpensTheUserGuideBesideTheProgram()
        Click(OpenWedge().GetHelp)

        Dim guide = HandedToXdgOpen()
        ' The guide is looked for in the folder of the program's assembly, and that path must name
        ' a file that exists.
        Assert.Equal(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(CALRALIX.ArwApp).Assembly.Location), "AVIDReaderWedge_UserGuide.pdf"), guide)
        Assert.True(IO.File.Exists(guide))
    End Sub

    <Fact>
    Public Sub LogoOpensTheWebAddress()
        Click(OpenWedge().AvidLogoButton)

        Assert.Equal("http://www.northbeam.example/", HandedToXdgOpen())
    End Sub
End Class
