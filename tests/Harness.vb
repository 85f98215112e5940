Imports System.IO
Imports System.Threading
Imports Kit_Relink_12

''' <summary>
''' What the tests share: one UI thread that owns the program's default form instances, answers
''' to the modal dialogs the program opens, and a synthetic option file.
''' </summary>
Module Harness
    Public Const Teams As Integer = 296
    Private Pump As Control
    Private ReadOnly Pending As New List(Of Windows.Forms.Timer)

    ReadOnly Property MainWindow As MainForm
        Get
            Return Global.Kit_Relink_12.My.MyProject.Forms.MainForm
        End Get
    End Property

    ReadOnly Property Editor As TeamInfo_Edit
        Get
            Return Global.Kit_Relink_12.My.MyProject.Forms.TeamInfo_Edit
        End Get
    End Property

    ReadOnly Property WorkFile As String
        Get
            Return Path.Combine(Application.StartupPath, "docs", "omTemp", "Edit.bin")
        End Get
    End Property

    ''' <summary>Runs the body on the UI thread and rethrows what it throws.</summary>
    Sub Run(ByVal body As Action)
        SyncLock GetType(Harness)
            If Pump Is Nothing Then
                Dim ready As New ManualResetEvent(False)
                Dim ui As New Thread(Sub()
                                         Pump = New Control()
                                         Pump.CreateControl()
                                         ready.Set()
                                         Application.Run()
                                     End Sub)
                ui.IsBackground = True
                ui.SetApartmentState(ApartmentState.STA)
                ui.Start()
                ready.WaitOne()
                ' Before the runner exits, what the tests leave open is disposed on the UI thread.
                ' Mono's NotifyIcon does not join the form's components, so MainForm's is disposed
                ' by itself: left to its finalizer, a shown balloon closes after the X connection.
                AddHandler AppDomain.CurrentDomain.ProcessExit,
                    Sub() Pump.Invoke(New MethodInvoker(Sub()
                                                            For Each form In Application.OpenForms.Cast(Of Form).ToList()
                                                                If TypeOf form Is MainForm Then CType(form, MainForm).NotifyIcon1.Dispose()
                                                                form.Dispose()
                                                            Next
                                                        End Sub))
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Dim done = Pump.BeginInvoke(New MethodInvoker(Sub()
                                          Try
                                              body()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                          ' An answer that no dialog took must not answer the next test's dialog.
                                          Pending.ForEach(Sub(timer) timer.Dispose())
                                          Pending.Clear()
                                      End Sub))
        Do Until done.AsyncWaitHandle.WaitOne(TimeSpan.FromMinutes(3))
            ' A test still running after three minutes (the longest takes about one) waits on a
            ' dialog that no answer took. The dialog is cancelled, so that the next test can run.
            failure = New TimeoutException("A dialog was left unanswered.")
            Pump.BeginInvoke(New MethodInvoker(Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList().ForEach(Sub(f) f.DialogResult = DialogResult.Cancel)))
        Loop
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Acts on the next modal dialog that opens on this thread, from a WinForms timer that ticks
    ''' inside the dialog's own message loop.
    ''' </summary>
    Sub Answer(ByVal kind As String, ByVal act As Action(Of Form))
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        Pending.Add(timer)
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.GetType().Name = kind)
                                   If dialog IsNot Nothing Then
                                       timer.Dispose()
                                       Pending.Remove(timer)
                                       act(dialog)
                                   End If
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Answers the next file dialog with a path, or cancels it when the path is Nothing.</summary>
    Sub ChooseFile(ByVal file As String)
        Answer("DialogForm", Sub(dialog)
                   If file Is Nothing Then
                       dialog.DialogResult = DialogResult.Cancel
                       Return
                   End If
                   Dim label = dialog.Controls.OfType(Of Label).First(Function(l) l.Text = "File name:")
                   dialog.Controls.OfType(Of ComboBox).OrderBy(Function(c) Math.Abs(c.Top - label.Top)).First().Text = file
                   dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub)
    End Sub

    ''' <summary>Answers the next message box; its text goes to the shown list.</summary>
    Sub Reply(ByVal result As DialogResult, Optional ByVal shown As List(Of String) = Nothing)
        Answer("MessageBoxForm", Sub(dialog)
                   If shown IsNot Nothing Then shown.Add(CStr(dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)))
                   dialog.DialogResult = result
               End Sub)
    End Sub

    Function KitOffset(ByVal team As Integer) As Integer
        Return 2861488 + team * 310
    End Function

    ''' <summary>The texture stored for a team: none for every fifth, and teams 0 and 200 share one.</summary>
    Function Texture(ByVal team As Integer) As Integer
        Return If(team Mod 5 = 4, -1, team * 3 Mod 200)
    End Function

    ''' <summary>
    ''' One kit block's fields: the name after GK_, PL1_ or PL2_, the offset in the goalkeeper
    ''' block (the outfield kits are 102 and 204 bytes on), and the range of the control and the
    ''' stored byte.
    ''' </summary>
    Public ReadOnly Fields As (Name As String, Offset As Integer, Min As Integer, Max As Integer)() = {
        ("KitStyle_cmb", 104, 0, 2), ("KitModel_Numer", 102, 0, 255), ("Name_OnOff", 73, 0, 1),
        ("NameY", 94, 0, 36), ("NameS", 95, 0, 36), ("NameC", 75, 1, 4), ("BackNumberY", 86, 0, 36),
        ("BackNumberS", 87, 0, 36), ("FrontNumber_OnOff", 77, 0, 1), ("FrontNumberX", 89, 0, 36),
        ("FrontNumberY", 88, 0, 36), ("FrontNumberS", 90, 0, 36), ("ShorNum_Side", 78, 0, 2),
        ("ShorNumX", 92, 0, 36), ("ShorNumY", 91, 0, 36), ("ShorNumS", 93, 0, 36)}
    Public ReadOnly Kits As String() = {"GK_", "PL1_", "PL2_"}

    ''' <summary>A field's value in the synthetic file, different across teams, kits and fields.</summary>
    Function KitValue(ByVal team As Integer, ByVal kit As Integer, ByVal field As Integer) As Integer
        Dim f = Fields(field)
        Return f.Min + (team * 5 + field * 7 + kit * 13) Mod (f.Max - f.Min + 1)
    End Function

    ''' <summary>Writes a plain option file: team i has ID 1000 + i, name "Team i" and its kit values.</summary>
    Function PlainOptionFile() As Byte()
        Dim data(3878599) As Byte
        For team = 0 To Teams - 1
            Dim record = 3065408 + team * 2756
            BitConverter.GetBytes(CShort(1000 + team)).CopyTo(data, record)
            Text.Encoding.UTF8.GetBytes("Team " & team).CopyTo(data, record + 2)
            BitConverter.GetBytes(CShort(Texture(team))).CopyTo(data, KitOffset(team) + 2)
            For kit = 0 To 2
                For field = 0 To Fields.Length - 1
                    data(KitOffset(team) + Fields(field).Offset + kit * 102) = CByte(KitValue(team, kit, field))
                Next
            Next
        Next
        Return data
    End Function

    ''' <summary>Writes the synthetic file encrypted as EDIT.bin in a new folder and returns its path.</summary>
    Function NewOptionFile() As String
        Dim data = PlainOptionFile()
        MainForm.Program._encrypt(data, data.Length)
        Dim file = Path.Combine(NewFolder(), "EDIT.bin")
        IO.File.WriteAllBytes(file, data)
        Return file
    End Function

    Function NewFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "kitrelink-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>Shows the main window and opens the file through File > Open OF.</summary>
    Sub OpenOptionFile(ByVal file As String)
        MainWindow.Show()
        ChooseFile(file)
        MainWindow.OpenOFToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>Double-clicks a team in the main list, which opens the kit editor on it.</summary>
    Sub EditTeam(ByVal team As Integer)
        For Each open In Application.OpenForms.OfType(Of TeamInfo_Edit).ToList()
            open.Close()
        Next
        MainWindow.ListView1.SelectedIndices.Clear()
        MainWindow.ListView1.Items(team).Selected = True
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(MainWindow.ListView1, {EventArgs.Empty})
    End Sub

    ''' <summary>The value a kit control shows: a number, 1 or 0 for a check box, or a list index.</summary>
    Function Shown(ByVal kit As Integer, ByVal field As Integer) As Integer
        Dim control = Editor.Controls.Find(Kits(kit) & Fields(field).Name, True).Single()
        If TypeOf control Is NumericUpDown Then Return CInt(CType(control, NumericUpDown).Value)
        If TypeOf control Is CheckBox Then Return If(CType(control, CheckBox).Checked, 1, 0)
        Return CType(control, ComboBox).SelectedIndex
    End Function

    ''' <summary>Every kit control as "name=value", to compare with Expected.</summary>
    Function ShownKit() As List(Of String)
        Return EachField(AddressOf Shown)
    End Function

    ''' <summary>Kit controls as the synthetic file holds them, for the team that pick gives per kit and field.</summary>
    Function Expected(ByVal pick As Func(Of Integer, Integer, Integer)) As List(Of String)
        Return EachField(Function(kit, field) KitValue(pick(kit, field), kit, field))
    End Function

    Private Function EachField(ByVal value As Func(Of Integer, Integer, Integer)) As List(Of String)
        Dim all As New List(Of String)
        For kit = 0 To 2
            For field = 0 To Fields.Length - 1
                all.Add(Kits(kit) & Fields(field).Name & "=" & value(kit, field))
            Next
        Next
        Return all
    End Function

    ''' <summary>A row of the main list: ID, name and the five texture columns.</summary>
    Function Row(ByVal team As Integer) As String()
        Return MainWindow.ListView1.Items(team).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray()
    End Function

    Sub SetShown(ByVal kit As Integer, ByVal field As Integer, ByVal value As Integer)
        Dim control = Editor.Controls.Find(Kits(kit) & Fields(field).Name, True).Single()
        If TypeOf control Is NumericUpDown Then
            CType(control, NumericUpDown).Value = value
        ElseIf TypeOf control Is CheckBox Then
            CType(control, CheckBox).Checked = value = 1
        Else
            CType(control, ComboBox).SelectedIndex = value
        End If
    End Sub
End Module
