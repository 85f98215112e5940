Imports System.IO
Imports Kit_Relink_12

''' <summary>
''' Checks the main window against the harness's synthetic option file. At start it checks the
''' menus, columns and links. It checks that Open decrypts the chosen file into the working copy and
''' lists each team, and how Reload, Save, Save as, quitting, the About box and the links behave.
''' Most tests change the working file directly through DataManager and then use a menu item, so the
''' list or the saved file shows what that item read or wrote. Quitting with Yes runs in a child
''' process started through mono, since a Yes ends the whole process. The link test puts a logging
''' explorer script first on PATH.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Sub StartShowsTheMenuTeamListAndLinks()
        Run(Sub()
                MainWindow.Show()
                Assert.True(MainWindow.Visible)
                Assert.Equal({"File", "About"}, MainWindow.MenuStrip1.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
                Assert.Equal({"Open OF", "Reload", "Save", "Save as ..", "", "Exit"}, MainWindow.FileToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text))
                Assert.Equal({"ID", "Team Name", "GK Home", "GK Away", "Player Home", "Player Away", "Slot Name"}, MainWindow.ListView1.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text))
                Assert.Equal({"By LanreLin", "Galteto", "Moddingway"}, MainWindow.StatusStrip1.Items.OfType(Of ToolStripStatusLabel).Where(Function(l) l.IsLink).Select(Function(l) l.Text))
                ' The list holds one entry for no texture, then groups of 256 and 129.
                Assert.Equal(1 + 256 + 129, MainWindow.KitTextureID.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Sub OpenListsEveryTeamFromTheDecryptedWorkingCopy()
        Dim file = NewOptionFile()
        Run(Sub()
                OpenOptionFile(file)
                ' The working file holds the decrypted bytes, and the .backup beside it holds the
                ' opened file as it was, still encrypted.
                Assert.Equal(PlainOptionFile(), IO.File.ReadAllBytes(WorkFile))
                Assert.Equal(IO.File.ReadAllBytes(file), IO.File.ReadAllBytes(WorkFile & ".backup"))
                Assert.Equal(Teams, MainWindow.ListView1.Items.Count)
                ' The first ID rises by two per texture. Team 0 stores texture 0 and shows 5758,
                ' and team 295 stores 295 * 3 Mod 200 = 85 and shows 5758 + 170 = 5928. Team 4, a
                ' fifth team, stores none and shows No in every column.
                Assert.Equal({"1000", "Team 0", "5758", "5759", "5759", "5760", "Dt0c.img"}, Row(0))
                Assert.Equal({"1004", "Team 4", "No", "No", "No", "No", "No"}, Row(4))
                Assert.Equal({"1295", "Team 295", "5928", "5929", "5929", "5930", "Dt0c.img"}, Row(295))
            End Sub)
    End Sub

    <Fact>
    Sub CancellingOpenChangesNothing()
        Run(Sub()
                OpenOptionFile(NewOptionFile())
                ' Offset 3065410 + 7 * 2756 is the name field, two bytes into team 7's record.
                DataManager.TeamInfo.Name(3065410 + 7 * 2756, "Edited", True)
                Dim before = IO.File.ReadAllBytes(WorkFile)
                ChooseFile(Nothing)
                MainWindow.OpenOFToolStripMenuItem.PerformClick()
                ' A cancelled open neither rewrites the working copy nor reloads the list, so the
                ' edited name stays on disk but is not shown.
                Assert.Equal(before, IO.File.ReadAllBytes(WorkFile))
                Assert.Equal("Team 7", Row(7)(1))
            End Sub)
    End Sub

    <Fact>
    Sub ReloadListsTheWorkingFileAgain()
        Run(Sub()
                OpenOptionFile(NewOptionFile())
                DataManager.TeamInfo.Name(3065410 + 7 * 2756, "Renamed", True)
                ' Zeroing the low texture byte turns team 7's texture 21 into 0, so after Reload
                ' its row must show texture 0's IDs.
                DataManager.WriteData(WorkFile, KitOffset(7) + 2, 0)
                ' A shorter name leaves no old letters behind, and a longer one stops at the field's 23 bytes.
                DataManager.TeamInfo.Name(3065410 + 8 * 2756, "Ann", True)
                DataManager.TeamInfo.Name(3065410 + 9 * 2756, "Athletic Club Of Twenty Nine", True)
                MainWindow.ReloadToolStripMenuItem.PerformClick()
                Assert.Equal({"1007", "Renamed", "5758", "5759", "5759", "5760", "Dt0c.img"}, Row(7))
                Assert.Equal("Ann", Row(8)(1))
                ' The row holds the first 23 characters of the longer name.
                Assert.Equal("Athletic Club Of Twenty", Row(9)(1))
            End Sub)
    End Sub

    <Fact>
    Sub SaveEncryptsTheWorkingFileOverTheOpenedOne()
        Dim file = NewOptionFile()
        Run(Sub()
                Using fresh As New MainForm
                    ' With no file opened, Save leaves the balloon text empty, so it shows no
                    ' notice.
                    fresh.SaveToolStripMenuItem1.PerformClick()
                    Assert.Equal("", fresh.NotifyIcon1.BalloonTipText)
                End Using
                OpenOptionFile(file)
                ' Writing 77 into team 3's texture byte gives Save a change that must reach the
                ' opened file.
                DataManager.WriteData(WorkFile, KitOffset(3) + 2, 77)
                MainWindow.SaveToolStripMenuItem1.PerformClick()
                Dim saved = IO.File.ReadAllBytes(file)
                MainForm.Program._decrypt(saved, saved.Length)
                ' Decrypting the saved file gives the working file byte for byte.
                Assert.Equal(IO.File.ReadAllBytes(WorkFile), saved)
                Assert.Equal(77, saved(KitOffset(3) + 2))
            End Sub)
    End Sub

    <Fact>
    Sub SaveAsWritesAFileThatOpensWithTheSameList()
        Dim target = Path.Combine(NewFolder(), "EDIT.bin")
        Run(Sub()
                OpenOptionFile(NewOptionFile())
                DataManager.TeamInfo.Name(3065410 + 9 * 2756, "Saved As", True)
                MainWindow.ReloadToolStripMenuItem.PerformClick()
                ' The list is captured after Reload so it includes the new name, then compared
                ' with the list built by opening the Save as target.
                Dim listed = Enumerable.Range(0, Teams).Select(Function(team) String.Join("|", Row(team))).ToList()
                ChooseFile(target)
                MainWindow.SaveToolStripMenuItem.PerformClick()
                OpenOptionFile(target)
                Assert.Equal(listed, Enumerable.Range(0, Teams).Select(Function(team) String.Join("|", Row(team))))
                Assert.Equal("Saved As", Row(9)(1))
            End Sub)
    End Sub

    <Fact>
    Sub QuittingAnsweredNoKeepsTheWindowOpen()
        Run(Sub()
                MainWindow.Show()
                Dim asked As New List(Of String)
                Reply(DialogResult.No, asked)
                MainWindow.ExitToolStripMenuItem.PerformClick()
                Reply(DialogResult.No, asked)
                MainWindow.Close()
                ' File > Exit and closing the window each ask the same question, and No to both
                ' leaves the window shown.
                Assert.Equal({"Do You Want Really Quit ?", "Do You Want Really Quit ?"}, asked)
                Assert.True(MainWindow.Visible)
            End Sub)
    End Sub

    <Theory, InlineData("exit"), InlineData("close")>
    Sub QuittingAnsweredYesEndsTheProgram(ByVal way As String)
        ' Run as a program, the test assembly enters QuitChild, which returns 3 if the program
        ' keeps running after Yes; exit code 0 within a minute shows the process ended some other
        ' way than Main returning.
        Dim start As New ProcessStartInfo("mono", """" & GetType(Harness).Assembly.Location & """ " & way) With {.UseShellExecute = False}
        Using child = Process.Start(start)
            Assert.True(child.WaitForExit(60000))
            Assert.Equal(0, child.ExitCode)
        End Using
    End Sub

    <Fact>
    Sub AboutOpensTheAboutBoxAndOkClosesIt()
        Run(Sub()
                MainWindow.Show()
                MainWindow.KitRelink12ToolStripMenuItem.PerformClick()
                Assert.True(Application.OpenForms.OfType(Of AboutBox1).Single().Visible)
                Application.OpenForms.OfType(Of AboutBox1).Single().OKButton.PerformClick()
                Assert.Empty(Application.OpenForms.OfType(Of AboutBox1))
            End Sub)
    End Sub

    <Fact>
    Sub LinksHandTheirAddressToExplorer()
        Dim folder = NewFolder()
        Dim log = Path.Combine(folder, "log")
        ' The script appends its arguments as one line to the log, so each link clicked adds one
        ' line in order.
        File.WriteAllText(Path.Combine(folder, "explorer"), "#!/bin/sh" & vbLf & "echo ""$*"" >> '" & log & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(folder, "explorer")).WaitForExit()
        Dim searchPath = Environment.GetEnvironmentVariable("PATH")
        ' With the script's folder first on PATH, the script is the explorer a link starts; the
        ' Finally block restores PATH whatever fails.
        Environment.SetEnvironmentVariable("PATH", folder & ":" & searchPath)
        Try
            ' Each item is a function, so the form is only touched inside Run, on the UI thread.
            Dim links As New List(Of (Item As Func(Of ToolStripItem), Address As String)) From {
                (Function() MainWindow.GalteToToolStripMenuItem, "http://www.patchsite.example"),
                (Function() MainWindow.ModdingwayToolStripMenuItem, "http://www.moddingway.com"),
                (Function() MainWindow.MyFaceBookFanPageToolStripMenuItem, "http://www.fanpage.example"),
                (Function() MainWindow.ToolStripStatusLabel1, "http://www.fanpage.example"),
                (Function() MainWindow.ToolStripStatusLabel2, "http://www.patchsite.example"),
                (Function() MainWindow.ToolStripStatusLabel3, "http://www.moddingway.com")}
            For n = 0 To links.Count - 1
                Run(Sub()
                        MainWindow.Show()
                        links(n).Item().PerformClick()
                    End Sub)
                Dim deadline = Date.Now.AddSeconds(20)
                ' The script runs in its own process, so the test polls for up to 20 seconds until
                ' the log has line n + 1.
                While (Not File.Exists(log) OrElse File.ReadAllLines(log).Length <= n) AndAlso Date.Now < deadline
                    Threading.Thread.Sleep(100)
                End While
                ' Line n must hold the address that the nth item is expected to pass.
                Assert.Equal(links(n).Address, File.ReadAllLines(log)(n))
            Next
        Finally
            Environment.SetEnvironmentVariable("PATH", searchPath)
        End Try
    End Sub
End Class
