' Edits a binary option file. Opening copies the file to a working file under the startup folder,
' decrypts it through native routines, and lists 296 teams with their kit texture IDs. Edit.bin
' holds the decrypted bytes on disk and complete_OF holds them in memory. LoadTeam reads team IDs
' from the file and names from the array, so both must match, and OpenOF and Reload keep them
' matched by reloading the array before listing. Saving encrypts a copy of Edit.bin and writes it
' either to a chosen path or back over the file first opened.
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.IO


Partial Public Class MainForm

    ''' <summary>
    ''' Path of the file the user opened. It stays empty until a file is opened, and the save-back
    ''' menu checks that before writing.
    ''' </summary>
    Dim OfOld As String = ""
    Dim Fs As Scripting.FileSystemObject = New Scripting.FileSystemObject
    Protected SingleP() As Byte
    ''' <summary>
    ''' Decrypted contents of Edit.bin. It is Shared, so one copy serves every instance of the form.
    ''' </summary>
    Public Shared complete_OF() As Byte
    Dim PlayerName1 As String = ""

    Public Class Program
        ''' <summary>
        ''' Each routine takes a buffer and its length and returns nothing. Callers go on to use the
        ''' same array afterwards, so they rely on the buffer being changed in place.
        ''' </summary>
        <DllImport("decrypt.dll", CallingConvention:=CallingConvention.Cdecl)> _
        Public Shared Sub _encrypt(ByVal Buffer As Byte(), ByVal length As Integer)
        End Sub

        <DllImport("decrypt.dll", CallingConvention:=CallingConvention.Cdecl)> _
        Public Shared Sub _decrypt(ByVal Buffer As Byte(), ByVal length As Integer)
        End Sub

        ''' <summary>
        ''' Runs both routines over the file named by the first argument, one after the other.
        ''' Nothing is written back.
        ''' </summary>
        Public Shared Sub Main(ByVal args As String())
            Dim buff As Byte() = File.ReadAllBytes(args(0))
            _decrypt(buff, buff.Length)
            _encrypt(buff, buff.Length)
        End Sub

    End Class
   

    Private Sub MainForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        KitTextureID.Items.Clear()
        KitTextureID.Items.Add("No")

        ' Adds 256 pairs, from 5758/5759 up to 6268/6269. Each entry has the form "5758 - 5759 -
        ' Dt0c.img", which LoadTeam slices by character position.
        For i = 5758 To 6268 Step 2
            KitTextureID.Items.Add(i & " - " & i + 1 & " - Dt0c.img")
        Next

        ' Adds 129 more pairs, from 2117/2118 up to 2373/2374. Index 0 stays "No", and LoadTeam
        ' treats it as no kit.
        For i = 2117 To 2373 Step 2
            KitTextureID.Items.Add(i & " - " & i + 1 & " - Dt0f.img")
        Next

        KitTextureID.Text = "No"
        lblGK1_FontID.Text = "No"
        lblGK1_NumID.Text = "No"
        lblGK2_FontID.Text = "No"
        lblGK2_NumID.Text = "No"
        lblPL1_FontID.Text = "No"
        lblPL1_NumID.Text = "No"
        lblPL2_FontID.Text = "No"
        lblPL2_NumID.Text = "No"
    End Sub


    Private Sub OpenOFToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenOFToolStripMenuItem.Click
        OpenOF()
    End Sub
    Public Function OpenOF()

        If Open.ShowDialog() = DialogResult.OK AndAlso Open.FileName <> "" Then

            Dim buff As Byte()
            Dim OFspath As String
            OFspath = Application.StartupPath()

            ' Earlier working files are removed first because Rename below fails if the backup
            ' name already exists.
            If Fs.FileExists(OFspath & "\docs\omTemp\Edit.bin") Then
                Kill(OFspath & "\docs\omTemp\Edit.bin")
            End If

            If Fs.FileExists(OFspath & "\docs\omTemp\Edit.bin.backup") Then
                Kill(OFspath & "\docs\omTemp\Edit.bin.backup")
            End If
            Fs.CopyFile(Open.FileName, OFspath & "\docs\omTemp\Edit.bin", True)
            buff = File.ReadAllBytes(OFspath & "\docs\omTemp\Edit.bin")
            ' The untouched encrypted copy is kept as the backup. Buff was already read, so
            ' decryption works on memory and the result becomes a new Edit.bin.
            Rename(OFspath & "\docs\omTemp\Edit.bin", OFspath & "\docs\omTemp\Edit.bin.backup")
            Program._decrypt(buff, buff.Length)
            File.WriteAllBytes(OFspath & "\docs\omTemp\Edit.bin", buff)
            complete_OF = File.ReadAllBytes(OFspath & "\docs\omTemp\Edit.bin")
            OfOld = Open.FileName
            ' From here on, Open.FileName names the working file rather than the user's file;
            ' OfOld keeps the user's path.
            Open.FileName = OFspath & "\docs\omTemp\Edit.bin"
            LoadTeam()

        End If

    End Function
    
    Public Function LoadTeam()


        ' Each team record is 2756 bytes long. The 16-bit ID sits at 3065408 + i*2756 and the
        ' 70-byte name two bytes later. For i = 1 the ID is at 3068164 and the name at 3068166.
        Dim TeamOff As Integer = 2756
        Dim TeamStart As Integer = 3065410
        Dim TeamName As String

        Dim i As Integer

        ' Has 297 slots, and the loop fills indices 0 to 295.
        Dim Item(296) As ListViewItem
        Dim binaryrdr As BinaryReader

        ListView1.Items.Clear()
        TeamList.Items.Clear()

        For i = 0 To 295

            ' The working file is opened and closed again for every team.
            binaryrdr = New BinaryReader(File.Open(Application.StartupPath & "\docs\omTemp\Edit.bin", FileMode.Open))
            Try
                binaryrdr.BaseStream.Seek(3065408 + (i * TeamOff), SeekOrigin.Begin)

                Item(i) = ListView1.Items.Add(binaryrdr.ReadInt16())
            Finally
                ' A file too short for the ID throws, and the reader is closed all the same.
                binaryrdr.Close()
            End Try

            ' Decodes 70 bytes as UTF-8 and keeps the text before the first null. If there is no
            ' null, all 70 bytes are kept.
            TeamName = ((New UTF8Encoding).GetString(complete_OF, TeamStart + (i * TeamOff), 70)).Split(vbNullChar)(0)
            Item(i).SubItems.Add(TeamName)

            TeamList.Items.Add(TeamName)


            ' The branch below reads whatever selection KitTextureID holds after this call.
            DataManager.TeamInfo.Kit_ID(DataManager.TeamInfo.GetTeamKitOffset(i) + 2, KitTextureID, False)


            If KitTextureID.SelectedIndex <> 0 Then
                ' Columns come from fixed character positions. For "5758 - 5759 - Dt0c.img" they
                ' are 5758, 5759, 5759, 5760 and Dt0c.img. This relies on every listed number
                ' having four digits.
                Item(i).SubItems.Add(Mid(KitTextureID.SelectedItem.ToString, 1, 4))
                Item(i).SubItems.Add(Val(Mid(KitTextureID.SelectedItem.ToString, 1, 4)) + 1)
                Item(i).SubItems.Add(Mid(KitTextureID.SelectedItem.ToString, 8, 4))
                Item(i).SubItems.Add(Val(Mid(KitTextureID.SelectedItem.ToString, 8, 4)) + 1)
                Item(i).SubItems.Add(Mid(KitTextureID.SelectedItem.ToString, 15, 8))
            Else
                Item(i).SubItems.Add("No")
                Item(i).SubItems.Add("No")
                Item(i).SubItems.Add("No")
                Item(i).SubItems.Add("No")
                Item(i).SubItems.Add("No")
            End If


        Next

    End Function

    Private Shared _playersCount As Integer = 8011
    Public Shared _playersSIZE As Integer = 228
    Public Shared _playersStartOFFSET As Integer = 1036


    Private Sub ListView1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles ListView1.DoubleClick

        ' The row index matches the TeamList index because LoadTeam adds to both lists in the same
        ' order.
        lblINDEX.Text = Convert.ToString(ListView1.SelectedIndices(0))
        TeamList.SelectedIndex = ListView1.SelectedIndices(0)

        If lblINDEX.Text = "" Then
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
            NotifyIcon1.BalloonTipTitle = "Kit Relink 12"
            NotifyIcon1.BalloonTipText = "None Selection Can't Be Load"
            NotifyIcon1.ShowBalloonTip(5000)
            Exit Sub
        Else
            TeamList.SelectedIndex = ListView1.SelectedIndices(0)
        End If


        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipTitle = "Kit Relink 12"
        NotifyIcon1.BalloonTipText = "Kit Relink 12 Strat Editing : " & TeamList.SelectedItem.ToString
        NotifyIcon1.ShowBalloonTip(5000)
        TeamInfo_Edit.Show()
        TeamInfo_Edit.Text = "Kit Relink 12 Edit : |" & TeamList.SelectedItem.ToString & " |"


    End Sub
   
    Private Sub ReloadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReloadToolStripMenuItem.Click
        ' Replaces complete_OF with the current contents of Edit.bin before relisting, so names
        ' and IDs come from the same bytes.
        complete_OF = File.ReadAllBytes(Application.StartupPath & "\docs\omTemp\Edit.bin")
        LoadTeam()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveToolStripMenuItem.Click

        If Save.ShowDialog() = DialogResult.OK AndAlso Save.FileName <> "" Then

            ' Encrypts a copy read from disk. Edit.bin stays decrypted, so editing and Reload keep
            ' working after a save.
            Dim buff As Byte() = File.ReadAllBytes(Application.StartupPath & "\docs\omTemp\Edit.bin")
            Program._encrypt(buff, buff.Length)
            File.WriteAllBytes(Save.FileName, buff)

            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "Kit Relink 12 - Save"
            NotifyIcon1.BalloonTipText = "Kit Relink 12 - All Data Saved Successfully - " & Save.FileName
            NotifyIcon1.ShowBalloonTip(10000)
        End If

    End Sub

    Private Sub SaveToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles SaveToolStripMenuItem1.Click
        ' Writes the encrypted bytes back over the file that was opened. Nothing happens if no
        ' file has been opened yet.
        If OfOld <> "" Then
            Dim buff As Byte() = File.ReadAllBytes(Application.StartupPath & "\docs\omTemp\Edit.bin")
            Program._encrypt(buff, buff.Length)
            File.WriteAllBytes(OfOld, buff)

            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "Kit Relink 12 - Save"
            NotifyIcon1.BalloonTipText = "Kit Relink 12 - All Data Saved Successfully - " & OfOld
            NotifyIcon1.ShowBalloonTip(10000)
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' End stops the application at once, without further events.
        If MsgBox("Do You Want Really Quit ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Quit .. !") = MsgBoxResult.Yes Then
            End
        End If
    End Sub

    Private Sub MainForm_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Answering No sets Cancel, which keeps the form open.
        If MsgBox("Do You Want Really Quit ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Quit .. !") = MsgBoxResult.Yes Then
            e.Cancel = False
            End
        Else
            e.Cancel = True
        End If

    End Sub

    Private Sub ToolStripStatusLabel1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripStatusLabel1.Click
        ' Starts explorer with a page address, maximized. The other link handlers below do the
        ' same with their own addresses.
        Shell("explorer http://www.fanpage.example", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub ToolStripStatusLabel2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripStatusLabel2.Click
        Shell("explorer http://www.patchsite.example", AppWinStyle.MaximizedFocus)
    End Sub

   
    Private Sub ToolStripStatusLabel3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripStatusLabel3.Click
        Shell("explorer http://www.moddingway.com", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub GalteToToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GalteToToolStripMenuItem.Click
        Shell("explorer http://www.patchsite.example", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub ModdingwayToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ModdingwayToolStripMenuItem.Click
        Shell("explorer http://www.moddingway.com", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub MyFaceBookFanPageToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MyFaceBookFanPageToolStripMenuItem.Click
        Shell("explorer http://www.fanpage.example", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub KitRelink12ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles KitRelink12ToolStripMenuItem.Click
        ' Shows the about form without blocking the main form.
        AboutBox1.Show()
    End Sub
End Class
