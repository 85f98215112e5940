Imports System.IO
Imports Kit_Relink_12

''' <summary>
''' Drives the kit editor through the harness. Each test opens a fresh encrypted synthetic option
''' file from the main window and double-clicks a team to open the editor on it. It then checks what
''' the editor shows, or what Apply, Refresh and Cancel leave in the decrypted working file.
''' Expected values come from the harness's generator, so a team's kit controls must equal KitValue
''' for that team. A team's texture list entry is its stored texture plus one, and entry 0 stands
''' for no texture. All UI work runs inside Run on the shared UI thread.
''' </summary>
Public Class KitEditorTests
    ''' <summary>
    ''' Reads the twelve ID boxes in the order goalkeeper home, goalkeeper away, outfield home,
    ''' outfield away, each as kit, font and number, so one array compare checks every box a texture
    ''' choice sets.
    ''' </summary>
    Private Shared Function Ids() As String()
        Return {Editor.KitID_GKHome.Text, Editor.FontID_GKHome.Text, Editor.NumID_GKHome.Text,
                Editor.KitID_GKAway.Text, Editor.FontID_GKAway.Text, Editor.NumID_GKAway.Text,
                Editor.KitID_PLHome.Text, Editor.FontID_PLHome.Text, Editor.NumID_PLHome.Text,
                Editor.KitID_PLAway.Text, Editor.FontID_PLAway.Text, Editor.NumID_PLAway.Text}
    End Function

    <Fact>
    Sub DoubleClickOpensTheEditorOnThatTeam()
        Run(Sub()
                OpenOptionFile(NewOptionFile())
                EditTeam(37)
                Assert.Equal("Kit Relink 12 Edit : |Team 37 |", Editor.Text)
                ' Team 37 stores texture 37 * 3 Mod 200 = 111, and the list shows it at index 112
                ' because index 0 stands for no texture.
                Assert.Equal(Texture(37) + 1, Editor.KitTextureID.SelectedIndex)
                Assert.Equal(Expected(Function(kit, field) 37), ShownKit())
                ' Entry 1 is texture 0, which teams 0 and 200 both store (200 * 3 Mod 200 = 0), so
                ' it carries both tags; entry 202 is texture 201, which no team stores since every
                ' stored texture is below 200, so it carries none.
                Assert.Equal("5758 - 5759 - Dt0c.img[Team 0][Team 200]", Editor.KitTextureID_tmp.Items(1))
                Assert.Equal("6160 - 6161 - Dt0c.img", Editor.KitTextureID_tmp.Items(202))
                Editor.Close()
            End Sub)
    End Sub

    <Fact>
    Sub ChoosingATextureFillsTheTwelveIds()
        Run(Sub()
                OpenOptionFile(NewOptionFile())
                EditTeam(1)
                Editor.KitTextureID_tmp.SelectedIndex = 1
                ' Both goalkeeper kits take the entry's first kit ID and both outfield kits the
                ' next one, while the font and number IDs rise by one across the four kits.
                Assert.Equal({"5758", "1858", "2882", "5758", "1859", "2883", "5759", "1860", "2884", "5759", "1861", "2885"}, Ids())
                Editor.KitTextureID_tmp.SelectedIndex = 257
                ' Entry 257 lies past the first 256 textures, and its IDs follow the same pattern
                ' from a different base.
                Assert.Equal({"2117", "398", "910", "2117", "399", "911", "2118", "400", "912", "2118", "401", "913"}, Ids())
                Editor.KitTextureID_tmp.SelectedIndex = 0
                ' Entry 0 sets every box to No, as for a team with no texture.
                Assert.All(Ids(), Sub(id) Assert.Equal("No", id))
                Editor.Close()
            End Sub)
    End Sub

    <Fact>
    Sub ApplyWritesTheKitThatSaveThenStores()
        Dim file = NewOptionFile()
        Run(Sub()
                OpenOptionFile(file)
                EditTeam(10)
                ' Entry 151 stores texture 150, which team 10 (texture 30) does not hold, so the
                ' row and the saved bytes show whether the texture was written.
                Editor.KitTextureID_tmp.SelectedIndex = 151
                For kit = 0 To 2
                    For field = 0 To Fields.Length - 1
                        ' Every kit control takes team 11's value, so afterwards team 10's kit
                        ' bytes must equal team 11's.
                        SetShown(kit, field, KitValue(11, kit, field))
                    Next
                Next
                Editor.cmdApplyTeam.PerformClick()
                ' A successful Apply closes the editor once it has written the team.
                Assert.Empty(Application.OpenForms.OfType(Of TeamInfo_Edit))
                Assert.Equal({"1010", "Team 10", "6058", "6059", "6059", "6060", "Dt0c.img"}, Row(10))
                EditTeam(10)
                Assert.Equal(151, Editor.KitTextureID.SelectedIndex)
                Assert.Equal(Expected(Function(kit, field) 11), ShownKit())
                Editor.Close()
                MainWindow.SaveToolStripMenuItem1.PerformClick()
                Dim saved = IO.File.ReadAllBytes(file)
                MainForm.Program._decrypt(saved, saved.Length)
                Dim plain = PlainOptionFile()
                ' The expected file is the plain one with team 11's 310-byte block copied over
                ' team 10's and the texture then set to 150; equality shows Apply and Save changed
                ' no other byte.
                Array.Copy(plain, KitOffset(11), plain, KitOffset(10), 310)
                BitConverter.GetBytes(150S).CopyTo(plain, KitOffset(10) + 2)
                Assert.Equal(plain, saved)
                ' The writer Apply goes through writes into the file it is handed.
                Dim copy = Path.Combine(NewFolder(), "copy.bin")
                IO.File.Copy(WorkFile, copy)
                ' Byte KitOffset(10) + 102 is the goalkeeper model; the working file must still
                ' equal the expected plain bytes after the copy takes 99.
                DataManager.WriteData(copy, KitOffset(10) + 102, 99)
                Assert.Equal(99, IO.File.ReadAllBytes(copy)(KitOffset(10) + 102))
                Assert.Equal(plain, IO.File.ReadAllBytes(WorkFile))
            End Sub)
    End Sub

    <Fact>
    Sub ApplyStopsAtAFieldThatCannotBeStoredAndKeepsTheEditorOpen()
        Run(Sub()
                OpenOptionFile(NewOptionFile())
                EditTeam(8)
                Dim before = IO.File.ReadAllBytes(WorkFile)
                ' The goalkeeper's model goes up to 260 but is stored in one byte; a field of the
                ' second outfield kit is written after it.
                Editor.GK_KitModel_Numer.Value = 256
                SetShown(2, 3, 30)
                ' The exception escapes PerformClick, so Apply's handler does not catch it.
                Assert.Throws(Of OverflowException)(Sub() Editor.cmdApplyTeam.PerformClick())
                ' Every other control still shows the file's own value, so only the two changed
                ' fields could alter bytes; an unchanged file shows neither was stored.
                Assert.Equal(before, IO.File.ReadAllBytes(WorkFile))
                ' Unlike a successful Apply, the failed one leaves the editor open.
                Assert.Single(Application.OpenForms.OfType(Of TeamInfo_Edit))
                Editor.Close()
            End Sub)
    End Sub

    <Fact>
    Sub ApplyStoresTheTextureInBothBytesOfItsField()
        Run(Sub()
                OpenOptionFile(NewOptionFile())
                ' A texture for a team without one, a Dt0f texture, and none for a team that has one.
                Dim chosen = {(Team:=4, Entry:=7, Ids:={"5770", "5771", "5771", "5772", "Dt0c.img"}),
                              (Team:=12, Entry:=300, Ids:={"2203", "2204", "2204", "2205", "Dt0f.img"}),
                              (Team:=13, Entry:=0, Ids:={"No", "No", "No", "No", "No"})}
                ' All three teams are applied before any is checked, so a later Apply that
                ' disturbed an earlier team's bytes would fail the second loop.
                For Each choice In chosen
                    EditTeam(choice.Team)
                    Editor.KitTextureID_tmp.SelectedIndex = choice.Entry
                    Editor.cmdApplyTeam.PerformClick()
                Next
                For Each choice In chosen
                    Assert.Equal({CStr(1000 + choice.Team), "Team " & choice.Team}.Concat(choice.Ids), Row(choice.Team))
                    ' The stored value is the entry minus one: 6 for team 4; 299 for team 12,
                    ' which needs the high byte; and -1 for team 13, which fills both bytes.
                    ' ReadDataInt16 reads the two bytes together.
                    Assert.Equal(choice.Entry - 1, CInt(DataManager.ReadDataInt16(WorkFile, KitOffset(choice.Team) + 2)))
                    EditTeam(choice.Team)
                    Assert.Equal(choice.Entry, Editor.KitTextureID.SelectedIndex)
                    Editor.Close()
                Next
            End Sub)
    End Sub

    <Fact>
    Sub RefreshTagsTexturesFromTheWorkingFile()
        Run(Sub()
                OpenOptionFile(NewOptionFile())
                EditTeam(2)
                ' Writing 0 into the low byte turns team 3's texture from 9 to 0, since its high
                ' byte was already 0.
                DataManager.WriteData(WorkFile, KitOffset(3) + 2, 0)
                Editor.Refresh_Face_HairBox.PerformClick()
                ' After Refresh, entry 1 tags team 3 as well, and entry 10 (texture 9) keeps only
                ' team 203, whose texture is 203 * 3 Mod 200 = 9.
                Assert.Equal("5758 - 5759 - Dt0c.img[Team 0][Team 3][Team 200]", Editor.KitTextureID_tmp.Items(1))
                Assert.Equal("5776 - 5777 - Dt0c.img[Team 203]", Editor.KitTextureID_tmp.Items(10))
                ' Refresh keeps team 2 selected with its texture 6 at entry 7, and the GK home box
                ' shows the ID that entry 7 also gives team 4 in the texture test.
                Assert.Equal(2, Editor.TeamList.SelectedIndex)
                Assert.Equal(Texture(2) + 1, Editor.KitTextureID_tmp.SelectedIndex)
                Assert.Equal("5770", Editor.KitID_GKHome.Text)
                Editor.Close()
            End Sub)
    End Sub

    <Fact>
    Sub CancelClosesTheEditorAndWritesNothing()
        Run(Sub()
                OpenOptionFile(NewOptionFile())
                EditTeam(6)
                Dim before = IO.File.ReadAllBytes(WorkFile)
                Editor.KitTextureID_tmp.SelectedIndex = 40
                SetShown(1, 3, 30)
                ' A texture change and a field change are both pending when Cancel is clicked, so
                ' an unchanged file shows Cancel discards each kind.
                Editor.cmdCancel.PerformClick()
                Assert.Empty(Application.OpenForms.OfType(Of TeamInfo_Edit))
                Assert.Equal(before, IO.File.ReadAllBytes(WorkFile))
            End Sub)
    End Sub
End Class
