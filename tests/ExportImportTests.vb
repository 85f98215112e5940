Imports System.IO
Imports Kit_Relink_12

''' <summary>
''' Drives the kit editor through a full export and import round trip on a fresh option file for
''' each test. Team 40 is exported to a chosen path, which produces both a plain file and an
''' "_Encrypt.om" copy, and then the settings are imported into team 41. The tests check which kit
''' fields change, that bad input shows a message and leaves team 41 as it was, and that cancelling
''' the file dialog reads or writes nothing.
''' </summary>
Public Class ExportImportTests
    ''' <summary>Opens the editor on team 40 and exports its kit to a new folder; returns the path.</summary>
    Private Shared Function ExportTeam40() As String
        Dim file = Path.Combine(NewFolder(), "kit.om")
        OpenOptionFile(NewOptionFile())
        EditTeam(40)
        ChooseFile(file)
        Editor.cmd_ExportTeamSetting.PerformClick()
        Return file
    End Function

    <Fact>
    Sub ExportedSettingsImportIntoAnotherTeam()
        Run(Sub()
                Dim file = ExportTeam40()
                Assert.StartsWith("### Data From Kit Relink 2012", IO.File.ReadAllText(file))
                ' The encrypted copy must not show the plain section marker, so its text is really
                ' encrypted.
                Assert.DoesNotContain("[TEXTURE ID]", IO.File.ReadAllText(file & "_Encrypt.om"))
                EditTeam(41)
                ChooseFile(file & "_Encrypt.om")
                Editor.cmd_ImportPLSetting.PerformClick()
                ' The + 1 skips the "No" entry at index 0, which is the same offset the editor
                ' uses when it maps a texture ID to a list index.
                Assert.Equal(Texture(40) + 1, Editor.KitTextureID_tmp.SelectedIndex)
                ' Import leaves the outfield kits' model and name alone.
                Assert.Equal(Expected(Function(kit, field) If(kit > 0 AndAlso (field = 1 OrElse field = 2), 41, 40)), ShownKit())
                Editor.Close()
            End Sub)
    End Sub

    <Fact>
    Sub ImportRejectsThePlainExportAndTextWithoutTheHeader()
        Run(Sub()
                Dim plain = ExportTeam40()
                Dim headless = Path.Combine(Path.GetDirectoryName(plain), "headless.om")
                ' Dropping the first ten characters breaks the header but keeps the text correctly
                ' encrypted, so only the header check can reject this file.
                IO.File.WriteAllText(headless, omEncryptDecrypt.Encrypt(IO.File.ReadAllText(plain).Substring(10)))
                EditTeam(41)
                Dim shown As New List(Of String)
                For Each file In {plain, headless}
                    ChooseFile(file)
                    Reply(DialogResult.OK, shown)
                    Editor.cmd_ImportPLSetting.PerformClick()
                Next
                ' The plain export is not Base64, so Decrypt returns an empty string, and both
                ' files end in the same message.
                Assert.Equal(Enumerable.Repeat("Invalid DataFile Imported , Maybe It has invalid encryption", 2), shown)
                Assert.Equal(Texture(41) + 1, Editor.KitTextureID.SelectedIndex)
                Assert.Equal(Expected(Function(kit, field) 41), ShownKit())
                Editor.Close()
            End Sub)
    End Sub

    <Fact>
    Sub CancellingImportOrExportReadsAndWritesNoFile()
        Run(Sub()
                OpenOptionFile(NewOptionFile())
                EditTeam(40)
                ChooseFile(Nothing)
                Editor.cmd_ImportPLSetting.PerformClick()
                Assert.Equal("Kit Relink 12 -UnSuccessful Import", MainWindow.NotifyIcon1.BalloonTipText)
                Assert.Equal(Texture(40) + 1, Editor.KitTextureID.SelectedIndex)
                Assert.Equal(Expected(Function(kit, field) 40), ShownKit())
                Dim file = ExportTeam40()
                ' Deleting both files first means the later existence checks can only pass if the
                ' cancelled export writes nothing.
                IO.File.Delete(file)
                IO.File.Delete(file & "_Encrypt.om")
                ChooseFile(Nothing)
                Editor.cmd_ExportTeamSetting.PerformClick()
                Assert.EndsWith(" UnSuccessfull !", MainWindow.NotifyIcon1.BalloonTipText)
                Assert.False(IO.File.Exists(file))
                Assert.False(IO.File.Exists(file & "_Encrypt.om"))
                Editor.Close()
            End Sub)
    End Sub
End Class
