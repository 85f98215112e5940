' Edits the kit block of one team in the file open in MainForm by reading and writing fields at
' fixed offsets from DataManager.TeamInfo.GetTeamKitOffset. On load it builds a texture list,
' keeps an index-aligned copy in KitTextureID_tmp, and tags that copy with the names of the teams
' whose kit value points at each entry. It then reselects MainForm's current team and calls
' LoadData, which reads fields into the controls. Apply calls SaveData to write the same offsets
' back, then closes the form and has MainForm reload its team.
Partial Public Class TeamInfo_Edit
    Inherits System.Windows.Forms.Form

    Private Sub TeamInfo_Edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing first keeps a second load from appending duplicates; entry 0 is "No", so every
        ' texture entry sits one index above the kit value it stands for.
        KitTextureID.Items.Clear()
        KitTextureID.Items.Add("No")
        ' Stepping by 2 from 5758 through 6268 inclusive adds (6268 - 5758) / 2 + 1 = 256 entries
        ' at indexes 1 to 256.
        Dim i As Integer = 5758
        Do Until i > 6268
            ' The + binds tighter than &, so i + 1 is added as a number: i = 5758 gives "5758 -
            ' 5759 - Dt0c.img".
            KitTextureID.Items.Add(i & " - " & i + 1 & " - Dt0c.img")
            i += 2
        Loop
        ' The second run adds (2373 - 2117) / 2 + 1 = 129 entries after the first, at indexes 257
        ' to 385, for 386 items in all.
        Dim i2 As Integer = 2117
        Do Until i2 > 2373
            KitTextureID.Items.Add(i2 & " - " & i2 + 1 & " - Dt0f.img")
            i2 += 2
        Loop
        ' The copy must keep the same order and count as KitTextureID, since the two lists are
        ' matched only by index here and in KitTextureID_SelectedIndexChanged.
        KitTextureID_tmp.Items.Clear()
        For index = 0 To KitTextureID.Items.Count - 1
            KitTextureID_tmp.Items.Add(KitTextureID.Items.Item(index).ToString)
        Next
        TeamList.Items.Clear()
        Dim CurrentTeamIDX As Integer
        Dim KitIndex As String
        For CurrentTeamIDX = 0 To MainForm.TeamList.Items.Count - 1
            TeamList.Items.Add(MainForm.TeamList.Items.Item(CurrentTeamIDX).ToString)
        Next
        ' Each pass selects a team and reads the kit value at that team's kit offset + 2 in the
        ' open file, the same field LoadData and SaveData pass to Kit_ID.
        For index = 0 To TeamList.Items.Count - 1
            TeamList.SelectedIndex = index
            KitIndex = DataManager.ReadDataInt16(MainForm.Open.FileName, DataManager.TeamInfo.GetTeamKitOffset(TeamList.SelectedIndex) + 2)
            ' A value of -1 leaves the list untouched, so such a team is never tagged.
            If KitIndex <> -1 Then
                ' The + 1 skips the "No" entry: kit value 3 selects index 4, "5764 - 5765 -
                ' Dt0c.img", and value 256 selects index 257, the first Dt0f.img entry.
                KitTextureID_tmp.SelectedIndex = Val(KitIndex) + 1
                ' SelectedItem already holds any earlier tag, so teams that share a kit value
                ' stack their names, as in "...[A][B]".
                Dim taggedEntry As String = KitTextureID_tmp.SelectedItem.ToString & "[" & TeamList.Items.Item(index).ToString & "]"
                ' Removing and inserting at the same index replaces the text without shifting
                ' later entries, which keeps the lists aligned.
                KitTextureID_tmp.Items.RemoveAt(KitIndex + 1)
                KitTextureID_tmp.Items.Insert(KitIndex + 1, taggedEntry)
            End If
        Next
        ' The tagging loop leaves the last team selected, so this puts back the team MainForm is
        ' showing; its label text is converted to the index.
        TeamList.SelectedIndex = MainForm.lblINDEX.Text
        ' The copy's selection is reset to "No" after the loop moved it.
        KitTextureID_tmp.SelectedIndex = 0
        ' These twelve slot boxes are set to "No" on every load; LoadData does not fill them.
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
        ' LoadData has to run after TeamList is set, because it takes its offsets from
        ' TeamList.SelectedIndex.
        LoadData()
    End Sub
    ''' <summary>
    ''' Fills the controls from the selected team's kit block. The last argument False reads.
    ''' SaveData passes True with the same offsets, so both must change together.
    ''' </summary>
    Function LoadData()
        ' Any failing read skips only that statement, so the fields after it are still read and no
        ' error reaches the load handler.
        On Error Resume Next
        ' The three groups below use the same layout, shifted by 102 bytes each: the style field
        ' sits at +104, +206 and +308, and the name field at +73, +175 and +277.
        Dim iTemp As Integer = TeamList.SelectedIndex
        DataManager.TeamInfo.Kit_ID(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 2, KitTextureID, False)

        ' GK group, at offsets +73 to +104 from the team's kit offset.
        DataManager.TeamInfo.KitInfo.KitStyle(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 104, GK_KitStyle_cmb, False)
        DataManager.TeamInfo.KitInfo.Model(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 102, GK_KitModel_Numer, False)
        DataManager.TeamInfo.KitInfo.Name(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 73, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 94, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 95, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 75, GK_Name_OnOff, GK_NameY, GK_NameS, GK_NameC, False)
        DataManager.TeamInfo.KitInfo.NumberBack(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 86, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 87, GK_BackNumberY, GK_BackNumberS, False)
        DataManager.TeamInfo.KitInfo.NumberFront(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 77, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 89, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 88, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 90, GK_FrontNumber_OnOff, GK_FrontNumberX, GK_FrontNumberY, GK_FrontNumberS, False)
        DataManager.TeamInfo.KitInfo.ShortNum(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 78, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 92, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 91, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 93, GK_ShorNum_Side, GK_ShorNumX, GK_ShorNumY, GK_ShorNumS, False)

        ' PL1 group: each offset is the GK one plus 102.
        DataManager.TeamInfo.KitInfo.KitStyle(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 206, PL1_KitStyle_cmb, False)
        DataManager.TeamInfo.KitInfo.Model(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 204, PL1_KitModel_Numer, False)
        DataManager.TeamInfo.KitInfo.Name(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 175, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 196, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 197, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 177, PL1_Name_OnOff, PL1_NameY, PL1_NameS, PL1_NameC, False)
        DataManager.TeamInfo.KitInfo.NumberBack(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 188, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 189, PL1_BackNumberY, PL1_BackNumberS, False)
        DataManager.TeamInfo.KitInfo.NumberFront(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 179, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 191, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 190, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 192, PL1_FrontNumber_OnOff, PL1_FrontNumberX, PL1_FrontNumberY, PL1_FrontNumberS, False)
        DataManager.TeamInfo.KitInfo.ShortNum(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 180, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 194, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 193, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 195, PL1_ShorNum_Side, PL1_ShorNumX, PL1_ShorNumY, PL1_ShorNumS, False)


        ' PL2 group: each offset is the PL1 one plus 102.
        DataManager.TeamInfo.KitInfo.KitStyle(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 308, PL2_KitStyle_cmb, False)
        DataManager.TeamInfo.KitInfo.Model(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 306, PL2_KitModel_Numer, False)
        DataManager.TeamInfo.KitInfo.Name(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 277, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 298, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 299, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 279, PL2_Name_OnOff, PL2_NameY, PL2_NameS, PL2_NameC, False)
        DataManager.TeamInfo.KitInfo.NumberBack(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 290, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 291, PL2_BackNumberY, PL2_BackNumberS, False)
        DataManager.TeamInfo.KitInfo.NumberFront(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 281, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 293, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 292, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 294, PL2_FrontNumber_OnOff, PL2_FrontNumberX, PL2_FrontNumberY, PL2_FrontNumberS, False)
        DataManager.TeamInfo.KitInfo.ShortNum(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 282, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 296, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 295, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 297, PL2_ShorNum_Side, PL2_ShorNumX, PL2_ShorNumY, PL2_ShorNumS, False)
    End Function
    Function SaveData()
        ' A failed write stops the save and its error goes to the caller, so no later field is
        ' written and Apply neither closes the editor nor reports a save.
        Dim iTemp As Integer = TeamList.SelectedIndex
        ' Unlike LoadData, there is no On Error Resume Next here.
        DataManager.TeamInfo.Kit_ID(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 2, KitTextureID, True)

        ' GK group, written at the same offsets LoadData reads.
        DataManager.TeamInfo.KitInfo.KitStyle(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 104, GK_KitStyle_cmb, True)
        DataManager.TeamInfo.KitInfo.Model(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 102, GK_KitModel_Numer, True)
        DataManager.TeamInfo.KitInfo.Name(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 73, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 94, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 95, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 75, GK_Name_OnOff, GK_NameY, GK_NameS, GK_NameC, True)
        DataManager.TeamInfo.KitInfo.NumberBack(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 86, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 87, GK_BackNumberY, GK_BackNumberS, True)
        DataManager.TeamInfo.KitInfo.NumberFront(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 77, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 89, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 88, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 90, GK_FrontNumber_OnOff, GK_FrontNumberX, GK_FrontNumberY, GK_FrontNumberS, True)
        DataManager.TeamInfo.KitInfo.ShortNum(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 78, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 92, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 91, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 93, GK_ShorNum_Side, GK_ShorNumX, GK_ShorNumY, GK_ShorNumS, True)

        ' PL1 group, 102 bytes past the GK group.
        DataManager.TeamInfo.KitInfo.KitStyle(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 206, PL1_KitStyle_cmb, True)
        DataManager.TeamInfo.KitInfo.Model(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 204, PL1_KitModel_Numer, True)
        DataManager.TeamInfo.KitInfo.Name(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 175, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 196, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 197, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 177, PL1_Name_OnOff, PL1_NameY, PL1_NameS, PL1_NameC, True)
        DataManager.TeamInfo.KitInfo.NumberBack(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 188, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 189, PL1_BackNumberY, PL1_BackNumberS, True)
        DataManager.TeamInfo.KitInfo.NumberFront(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 179, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 191, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 190, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 192, PL1_FrontNumber_OnOff, PL1_FrontNumberX, PL1_FrontNumberY, PL1_FrontNumberS, True)
        DataManager.TeamInfo.KitInfo.ShortNum(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 180, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 194, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 193, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 195, PL1_ShorNum_Side, PL1_ShorNumX, PL1_ShorNumY, PL1_ShorNumS, True)

        ' PL2 group, 102 bytes past the PL1 group.
        DataManager.TeamInfo.KitInfo.KitStyle(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 308, PL2_KitStyle_cmb, True)
        DataManager.TeamInfo.KitInfo.Model(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 306, PL2_KitModel_Numer, True)
        DataManager.TeamInfo.KitInfo.Name(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 277, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 298, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 299, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 279, PL2_Name_OnOff, PL2_NameY, PL2_NameS, PL2_NameC, True)
        DataManager.TeamInfo.KitInfo.NumberBack(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 290, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 291, PL2_BackNumberY, PL2_BackNumberS, True)
        DataManager.TeamInfo.KitInfo.NumberFront(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 281, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 293, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 292, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 294, PL2_FrontNumber_OnOff, PL2_FrontNumberX, PL2_FrontNumberY, PL2_FrontNumberS, True)
        DataManager.TeamInfo.KitInfo.ShortNum(DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 282, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 296, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 295, DataManager.TeamInfo.GetTeamKitOffset(iTemp) + 297, PL2_ShorNum_Side, PL2_ShorNumX, PL2_ShorNumY, PL2_ShorNumS, True)
    End Function
    ''' <summary>
    ''' Saving comes first, so the form closes and MainForm reloads only after every field has been
    ''' written.
    ''' </summary>
    Private Sub cmdApplyTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplyTeam.Click
        SaveData()
        MainForm.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        MainForm.NotifyIcon1.BalloonTipTitle = "Kit Relink 12 - Save"
        ' The team name comes from MainForm's TeamList, not from this form's list, so it names the
        ' team MainForm has selected.
        MainForm.NotifyIcon1.BalloonTipText = "Kit Relink 12 - Saved Data For : " & MainForm.TeamList.SelectedItem.ToString
        Me.Close()
        ' MainForm reloads its team so that it shows the values just written.
        MainForm.LoadTeam()
    End Sub
    Private Sub KitTextureID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KitTextureID.SelectedIndexChanged
        ' With the lists aligned by index, this shows the tagged copy of the chosen texture,
        ' listing the teams that use it.
        KitTextureID_tmp.SelectedIndex = KitTextureID.SelectedIndex
    End Sub
End Class
