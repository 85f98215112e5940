' Handles the team editor's events: picking a kit texture fills the kit, font and number ID boxes
' for goalkeeper and player, home and away. A refresh button tags each texture entry with the
' teams whose record in the open file points at it. Export and import buttons move team settings
' through TeamImport_Export and omEncryptDecrypt. KitTextureID_tmp is the visible list and
' KitTextureID a parallel untagged list kept in step by index. Status goes to MainForm's notify
' balloon, and the cancel and export messages read MainForm.TeamList's selected item, so a team
' must be selected there.
Imports System.IO
Imports System.Security.Cryptography

Partial Public Class TeamInfo_Edit
    Inherits System.Windows.Forms.Form

    Private Sub KitTextureID_tmp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KitTextureID_tmp.SelectedIndexChanged
        ' This combo box is the texture list the user sees, and SaveData writes KitTextureID, so
        ' the choice is handed on to it.
        KitTextureID.SelectedIndex = KitTextureID_tmp.SelectedIndex
        ' Entry 0 stands for no texture, and -1 for nothing selected; both fall to the Else
        ' branch, which fills every box with "No".
        If KitTextureID_tmp.SelectedIndex > 0 Then
            ' Mid is 1-based: characters 1–4 of the entry give the goalkeeper kit ID and
            ' characters 8–11 the player kit ID.
            KitID_GKHome.Text = Mid(KitTextureID_tmp.SelectedItem.ToString, 1, 4)
            KitID_GKAway.Text = Mid(KitTextureID_tmp.SelectedItem.ToString, 1, 4)
            KitID_PLHome.Text = Mid(KitTextureID_tmp.SelectedItem.ToString, 8, 4)
            KitID_PLAway.Text = Mid(KitTextureID_tmp.SelectedItem.ToString, 8, 4)

            ' InStr returns the match position, so any nonzero result counts as True; an entry
            ' matching neither tag leaves the font and number boxes unchanged.
            If InStr(KitTextureID_tmp.SelectedItem.ToString, "Dt0c.img") Then
                Dim kitValue As Integer = Val(Mid(KitTextureID_tmp.SelectedItem.ToString, 1, 4))
                ' With a kit value of 5000, FontID is 10000 − 9658 = 342 and NumID is 10000 − 8634
                ' = 1366.
                Dim FontID As Integer = kitValue * 2 - 9658
                Dim NumID As Integer = kitValue * 2 - 8634
                'FONT & NUMBER TO

                FontID_GKHome.Text = FontID
                NumID_GKHome.Text = NumID

                ' The other three slots are read back from the goalkeeper-home boxes and offset by
                ' +1, +2 and +3, so 342/1366 gives 343/1367, 344/1368 and 345/1369.
                FontID_GKAway.Text = Val(FontID_GKHome.Text) + 1
                NumID_GKAway.Text = Val(NumID_GKHome.Text) + 1

                FontID_PLHome.Text = Val(FontID_GKHome.Text) + 2
                NumID_PLHome.Text = Val(NumID_GKHome.Text) + 2

                FontID_PLAway.Text = Val(FontID_GKHome.Text) + 3
                NumID_PLAway.Text = Val(NumID_GKHome.Text) + 3

            ElseIf InStr(KitTextureID_tmp.SelectedItem.ToString, "Dt0f.img") Then
                Dim kitValue As Integer = Val(Mid(KitTextureID_tmp.SelectedItem.ToString, 1, 4))
                ' Same scheme with other bases: a kit value of 2000 gives FontID 4000 − 3836 = 164
                ' and NumID 4000 − 3324 = 676.
                Dim FontID As Integer = kitValue * 2 - 3836
                Dim NumID As Integer = kitValue * 2 - 3324
                'FONT & NUMBER TO

                FontID_GKHome.Text = FontID
                NumID_GKHome.Text = NumID

                FontID_GKAway.Text = Val(FontID_GKHome.Text) + 1
                NumID_GKAway.Text = Val(NumID_GKHome.Text) + 1

                FontID_PLHome.Text = Val(FontID_GKHome.Text) + 2
                NumID_PLHome.Text = Val(NumID_GKHome.Text) + 2

                FontID_PLAway.Text = Val(FontID_GKHome.Text) + 3
                NumID_PLAway.Text = Val(NumID_GKHome.Text) + 3
            End If
        Else
            KitID_GKHome.Text = "No"
            FontID_GKHome.Text = "No"
            NumID_GKHome.Text = "No"

            KitID_GKAway.Text = "No"
            FontID_GKAway.Text = "No"
            NumID_GKAway.Text = "No"

            KitID_PLHome.Text = "No"
            FontID_PLHome.Text = "No"
            NumID_PLHome.Text = "No"

            KitID_PLAway.Text = "No"
            FontID_PLAway.Text = "No"
            NumID_PLAway.Text = "No"
        End If
    End Sub

    ''' <summary>
    ''' Closes without calling SaveData, so the edits on the form are dropped.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        MainForm.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
        MainForm.NotifyIcon1.BalloonTipTitle = "Kit Relink 12 - Save"
        MainForm.NotifyIcon1.BalloonTipText = "Kit Relink 12 - Finished Editing Data For : " + MainForm.TeamList.SelectedItem.ToString + " Without Save"
        MainForm.NotifyIcon1.ShowBalloonTip(10000)
        Me.Close()
    End Sub

    Private Sub Refresh_Face_HairBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_Face_HairBox.Click
        Dim chosen As Integer = KitTextureID.SelectedIndex
        ' The tags are built anew on the untagged entries of KitTextureID, the same list.
        For i = 0 To KitTextureID.Items.Count - 1
            ' Both lists must have the same entries in the same order, and KitTextureID_tmp needs
            ' at least as many items.
            KitTextureID_tmp.Items.Item(i) = KitTextureID.Items.Item(i).ToString
        Next
        TeamList.Items.Clear()
        For i = 0 To MainForm.TeamList.Items.Count - 1
            TeamList.Items.Add(MainForm.TeamList.Items.Item(i).ToString)
        Next
        For i = 0 To TeamList.Items.Count - 1
            TeamList.SelectedIndex = i
            ' The Int16 two bytes past the team's kit offset is the texture index, and -1 means
            ' the team has none.
            Dim KitIndex As String = DataManager.ReadDataInt16(MainForm.Open.FileName, DataManager.TeamInfo.GetTeamKitOffset(TeamList.SelectedIndex) + 2)
            If KitIndex <> -1 Then
                ' List entries sit one place above the stored index because entry 0 is the
                ' no-texture entry, so a stored 3 selects entry 4. Each selection also fires the
                ' SelectedIndexChanged handler and rewrites the ID boxes.
                KitTextureID_tmp.SelectedIndex = Val(KitIndex) + 1
                ' The tag is added to the entry's current text, so a texture shared by several
                ' teams gathers one bracketed name per team.
                Dim taggedEntry As String = KitTextureID_tmp.SelectedItem.ToString + "[" + TeamList.Items.Item(i).ToString + "]"
                KitTextureID_tmp.Items.RemoveAt(KitIndex + 1)
                KitTextureID_tmp.Items.Insert(KitIndex + 1, taggedEntry)
            End If
        Next
        ' The loop moved the selections, so they are put back on the editor's team and texture
        ' before SaveData reads them.
        TeamList.SelectedIndex = MainForm.lblINDEX.Text
        ' Restoring the index fires the handler again, so the ID boxes once more show the editor's
        ' chosen texture.
        KitTextureID_tmp.SelectedIndex = chosen
    End Sub

    Private Sub cmd_ExportTeamSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ExportTeamSetting.Click
        Dim strings As String = TeamImport_Export.Export
        If Save.ShowDialog() = DialogResult.OK AndAlso Save.FileName <> "" Then
            IO.File.WriteAllText(Save.FileName, strings)
            ' Writes a second, encrypted copy next to the plain file, with "_Encrypt.om" appended
            ' to the chosen name.
            IO.File.WriteAllText(Save.FileName + "_Encrypt.om", omEncryptDecrypt.Encrypt(strings))
            MainForm.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            MainForm.NotifyIcon1.BalloonTipTitle = "Kit Relink 12 - Save"
            MainForm.NotifyIcon1.BalloonTipText = "Kit Relink 12 - Saved Data For : " + MainForm.TeamList.SelectedItem.ToString + " Successfull !"
            MainForm.NotifyIcon1.ShowBalloonTip(10000)
        Else
            MainForm.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            MainForm.NotifyIcon1.BalloonTipTitle = "Kit Relink 12 - Save"
            MainForm.NotifyIcon1.BalloonTipText = "Kit Relink 12 - Saved Data For : " + MainForm.TeamList.SelectedItem.ToString + " UnSuccessfull !"
            MainForm.NotifyIcon1.ShowBalloonTip(10000)
        End If
    End Sub

    Private Sub cmd_ImportPLSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ImportPLSetting.Click
        If Open.ShowDialog() = DialogResult.OK AndAlso Open.FileName <> "" Then
            Dim Strings As String = IO.File.ReadAllText(Open.FileName)
            ' The file is always decrypted before import, so the encrypted "_Encrypt.om" export is
            ' the one to load here, not the plain copy.
            Strings = omEncryptDecrypt.Decrypt(Strings)
            TeamImport_Export.Import(Strings)
            MainForm.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            MainForm.NotifyIcon1.BalloonTipTitle = "Kit Relink 12 - Save"
            MainForm.NotifyIcon1.BalloonTipText = "Kit Relink 12 - All Data Successfully Imported"
            MainForm.NotifyIcon1.ShowBalloonTip(10000)
        Else
            ' This error balloon shows only when the dialog is cancelled or returns an empty name.
            MainForm.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
            MainForm.NotifyIcon1.BalloonTipTitle = "Kit Relink 12 - Save"
            MainForm.NotifyIcon1.BalloonTipText = "Kit Relink 12 -UnSuccessful Import"
            MainForm.NotifyIcon1.ShowBalloonTip(10000)
        End If
    End Sub
End Class

Partial Public Class TeamInfo_Edit

    Partial Public Class TeamImport_Export

    End Class

End Class
