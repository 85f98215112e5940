''' <summary>
''' Reads and writes single values at fixed byte offsets in the file named by
''' MainForm.Open.FileName, opening and closing that file on every call so that no handle is kept
''' between calls. The offset strings are converted to numbers only when the stream seeks.
''' TeamOffset and TeamInfo.GetTeamKitOffset compute record starts as a base plus an index times a
''' stride. TeamInfo and its nested KitInfo bind each field to a form control through a Write flag:
''' True copies the control's value into the file and False loads the file's value into the control,
''' so one method serves both load and save.
''' </summary>
Module DataManager
    Public SingleP As Byte()

#Region "Reader"
    ''' <summary>
    ''' Opens the file with read-write access and no sharing, seeks to the offset, reads one byte
    ''' and closes the file again, so every call pays for a full open. The value comes back boxed as
    ''' Object, and an offset at or past the end makes ReadByte throw EndOfStreamException.
    ''' </summary>
    Public Function ReadDataByte(ByVal OfFile As String, ByVal OffSet As String)
        Dim br As New System.IO.BinaryReader(System.IO.File.Open(OfFile, IO.FileMode.Open))
        br.BaseStream.Seek(OffSet, IO.SeekOrigin.Begin)
        Dim nTmp As Object = br.ReadByte
        br.Close()
        Return nTmp
    End Function

    ''' <summary>
    ''' Same pattern as ReadDataByte, but the byte is read as signed, so FF comes back as -1 rather
    ''' than 255.
    ''' </summary>
    Public Function ReadDataSByte(ByVal OfFile As String, ByVal OffSet As String)
        Dim br As New System.IO.BinaryReader(System.IO.File.Open(OfFile, IO.FileMode.Open))
        br.BaseStream.Seek(OffSet, IO.SeekOrigin.Begin)
        Dim nTmp As Object = br.ReadSByte
        br.Close()
        Return nTmp
    End Function

    ''' <summary>
    ''' Reads two bytes little-endian as a signed value: 04 00 gives 4 and FF FF gives -1, which is
    ''' the value Kit_ID tests for.
    ''' </summary>
    Public Function ReadDataInt16(ByVal OfFile As String, ByVal OffSet As String)
        Dim br As New System.IO.BinaryReader(System.IO.File.Open(OfFile, IO.FileMode.Open))
        br.BaseStream.Seek(OffSet, IO.SeekOrigin.Begin)
        Dim ntmp As Object = br.ReadInt16
        br.Close()
        Return ntmp
    End Function

    ''' <summary>
    ''' Unsigned counterpart of ReadDataInt16, so the same FF FF bytes give 65535 here.
    ''' </summary>
    Public Function ReadDataUInt16(ByVal OfFile As String, ByVal OffSet As String)
        Dim br As New System.IO.BinaryReader(System.IO.File.Open(OfFile, IO.FileMode.Open))
        br.BaseStream.Seek(OffSet, IO.SeekOrigin.Begin)
        Dim ntmp As Object = br.ReadUInt16
        br.Close()
        Return ntmp
    End Function

#End Region

#Region "Writers"
    ''' <summary>
    ''' Overwrites one byte in place. FileMode.Open requires the file to exist and does not truncate
    ''' it, so every other byte keeps its value.
    ''' </summary>
    Public Function WriteData(ByVal ofFile As String, ByVal Offset As String, ByVal Data As Byte)
        If Data < 0 Then
            Data = 0
        End If
        Dim fs As New IO.FileStream(ofFile, IO.FileMode.Open)
        Dim br As New System.IO.BinaryWriter(fs)
        fs.Seek(Offset, IO.SeekOrigin.Begin)
        br.Write(Data)
        fs.Close()
        br.Close()
    End Function

    ''' <summary>
    ''' Negative values are stored as they are, so -1 becomes FF.
    ''' </summary>
    Public Function WriteSData(ByVal ofFile As String, ByVal Offset As String, ByVal Data As SByte)
        Dim fs As New IO.FileStream(ofFile, IO.FileMode.Open)
        Dim br As New System.IO.BinaryWriter(fs)
        fs.Seek(Offset, IO.SeekOrigin.Begin)
        br.Write(Data)
        fs.Close()
        br.Close()
    End Function

    ''' <summary>
    ''' Writes two bytes little-endian after replacing any negative value with 0, so -1 cannot be
    ''' stored through this method.
    ''' </summary>
    Public Function WriteData16(ByVal ofFile As String, ByVal Offset As String, ByVal Data As Int16)
        If Data < 0 Then
            Data = 0
        End If
        Dim fs As New IO.FileStream(ofFile, IO.FileMode.Open)
        Dim br As New System.IO.BinaryWriter(fs)
        fs.Seek(Offset, IO.SeekOrigin.Begin)
        br.Write(Data)
        fs.Close()
        br.Close()
    End Function

    ''' <summary>
    ''' Writes two bytes little-endian: 4 becomes 04 00 and 65535 becomes FF FF, which is the no-kit
    ''' marker that Kit_ID stores.
    ''' </summary>
    Public Function WriteDataU16(ByVal ofFile As String, ByVal Offset As String, ByVal Data As UInt16)
        If Data < 0 Then
            Data = 0
        End If

        Dim fs As New IO.FileStream(ofFile, IO.FileMode.Open)
        Dim br As New System.IO.BinaryWriter(fs)
        fs.Seek(Offset, IO.SeekOrigin.Begin)
        br.Write(Data)
        fs.Close()
        br.Close()
    End Function

#End Region

    ''' <summary>
    ''' The + between the string and 2756 is numeric addition under late binding, and the sum is
    ''' turned back into text. Index 2 therefore gives 3065410 + 2 × 2756 = "3070922", and an index
    ''' of 0 or less skips the loop and returns "3065410".
    ''' </summary>
    Public Function TeamOffset(index As Integer)
        Dim result As String = "3065410"
        For i As Integer = 1 To index
            result = result + 2756
        Next
        Return result
    End Function
    ''' <summary>
    ''' Field accessors for a team record: each method takes an absolute offset and a Write flag and
    ''' works on the file named by MainForm.Open.FileName.
    ''' </summary>
    Public Class TeamInfo
        ''' <summary>
        ''' In write mode Text is stored and nothing is returned; in read mode the incoming Text is
        ''' ignored and the decoded name is returned.
        ''' </summary>
        Public Shared Function Name(offset As String, Text As String, Write As Boolean)
            If Write Then
                ' The UTF-8 bytes of Text fill the 23-byte name field: cut to fit, and padded with
                ' NULs so that no byte of a longer old name is left behind.
                Dim Returns As Byte() = (New System.Text.UTF8Encoding()).GetBytes(Text)
                ' Upper bound 22 gives exactly 23 bytes, so a 5-byte name is written as those 5
                ' bytes followed by 18 NULs.
                ReDim Preserve Returns(22)
                Dim fs As New IO.FileStream(MainForm.Open.FileName, IO.FileMode.Open)
                Dim br As New System.IO.BinaryWriter(fs)
                fs.Seek(CLng(offset), IO.SeekOrigin.Begin)
                br.Write(Returns)
                fs.Close()
                br.Close()
            Else
                ' The whole file is loaded just to take 23 bytes. Everything from the first NUL on
                ' is dropped, so a name filling all 23 bytes comes back whole, and an offset less
                ' than 23 bytes from the end makes GetString throw.
                Dim Bytes As Byte() = IO.File.ReadAllBytes(MainForm.Open.FileName)
                Text = (New System.Text.UTF8Encoding).GetString(Bytes, CInt(offset), 23).Split(vbNullChar)(0)
                Return Text
            End If
        End Function
        Public Shared Function Kit_ID(offset As String, Chk As ListBox, Write As Boolean)
            If Write Then
                ' The two bytes the read branch reads: list entry 0 means no kit id and is stored
                ' as FF FF (-1). Every other entry is shifted by one, so entry 5 writes 4.
                If Chk.SelectedIndex = 0 Then
                    DataManager.WriteDataU16(MainForm.Open.FileName, offset, &HFFFF)
                Else
                    DataManager.WriteDataU16(MainForm.Open.FileName, offset, Chk.SelectedIndex - 1) 'modifica offset dell'id della kit 
                End If
            Else
                Dim r As String
                r = DataManager.ReadDataInt16(MainForm.Open.FileName, offset) 'offset dell'id di default per un dato kit
                ' r holds the Int16 as text, and both the comparison and the + 1 convert it back
                ' to a number. Stored FF FF (-1) selects entry 0, and stored 4 selects entry 5,
                ' undoing the shift the write branch applies.
                If r = -1 Then
                    Chk.SelectedIndex = 0
                Else
                    Chk.SelectedIndex = r + 1
                End If
            End If
        End Function
        ''' <summary>
        ''' Kit records lie 310 bytes apart starting at 2861488, so index 3 gives 2861488 + 930 =
        ''' 2862418, returned as an Integer boxed in Object.
        ''' </summary>
        Public Shared Function GetTeamKitOffset(index As Integer)
            Dim offset As Object = 2861488
            offset += index * 310
            Return offset
        End Function
        ''' <summary>
        ''' Per-kit fields, each one a single byte. Methods taking several offsets handle them in
        ''' parameter order and open the file once per field.
        ''' </summary>
        Public Class KitInfo
            Public Shared Function KitStyle(offset As String, Box As ComboBox, Write As Boolean)
                ' This read runs before the branch, so a write also reads the byte first; the
                ' value is only used to fill the combo box.
                Dim i As Byte = DataManager.ReadDataByte(MainForm.Open.FileName, offset)
                If Write Then
                    DataManager.WriteData(MainForm.Open.FileName, offset, CByte(Box.SelectedIndex))
                Else
                    Box.SelectedIndex = i
                End If
            End Function

            Public Shared Function Model(offset As String, Control As NumericUpDown, Write As Boolean)
                ' As in KitStyle, the byte is read in both modes.
                Dim i As Byte = DataManager.ReadDataByte(MainForm.Open.FileName, offset)
                If Write Then
                    ' Convert.ToByte rounds a fractional Value to the nearest integer, ties to
                    ' even, and throws OverflowException outside 0–255.
                    DataManager.WriteData(MainForm.Open.FileName, offset, Convert.ToByte(Control.Value))
                Else
                    ' Setting Value throws ArgumentOutOfRangeException when the byte lies outside
                    ' the control's Minimum–Maximum range.
                    Control.Value = i
                End If
            End Function

            Public Shared Function Name(OnOFF_Offset As String, y_offset As String, s_offset As String, c_offset As String, OnOff_Box As CheckBox,
                                        y_control As NumericUpDown, s_control As NumericUpDown, c_Control As NumericUpDown, Write As Boolean)
                ' The flag stays 0 unless the box is checked. Both branches below write it, so the
                ' flag byte is always rewritten before the three number bytes.
                Dim OnOFF As Byte = 0
                If Write Then
                    If OnOff_Box.Checked Then
                        OnOFF = 1
                        DataManager.WriteData(MainForm.Open.FileName, OnOFF_Offset, OnOFF)
                    ElseIf Not OnOff_Box.Checked Then
                        DataManager.WriteData(MainForm.Open.FileName, OnOFF_Offset, OnOFF)
                    End If
                    DataManager.WriteData(MainForm.Open.FileName, y_offset, Convert.ToByte(y_control.Value))
                    DataManager.WriteData(MainForm.Open.FileName, s_offset, Convert.ToByte(s_control.Value))
                    DataManager.WriteData(MainForm.Open.FileName, c_offset, Convert.ToByte(c_Control.Value))
                Else
                    ' Only 1 and 0 change the box, and any other flag byte leaves it as it was.
                    ' The second test reads the file again.
                    If DataManager.ReadDataByte(MainForm.Open.FileName, OnOFF_Offset) = 1 Then
                        OnOff_Box.Checked = True
                    ElseIf DataManager.ReadDataByte(MainForm.Open.FileName, OnOFF_Offset) = 0 Then
                        OnOff_Box.Checked = False
                    End If
                    y_control.Value = DataManager.ReadDataByte(MainForm.Open.FileName, y_offset)
                    s_control.Value = DataManager.ReadDataByte(MainForm.Open.FileName, s_offset)
                    c_Control.Value = DataManager.ReadDataByte(MainForm.Open.FileName, c_offset)
                End If
            End Function

            ''' <summary>
            ''' Two-field form of the same pattern, with no on/off flag.
            ''' </summary>
            Public Shared Function NumberBack(y_offset As String, s_offset As String, y_control As NumericUpDown, s_control As NumericUpDown, write As Boolean)
                If write Then
                    DataManager.WriteData(MainForm.Open.FileName, y_offset, Convert.ToByte(y_control.Value))
                    DataManager.WriteData(MainForm.Open.FileName, s_offset, Convert.ToByte(s_control.Value))
                Else
                    y_control.Value = DataManager.ReadDataByte(MainForm.Open.FileName, y_offset)
                    s_control.Value = DataManager.ReadDataByte(MainForm.Open.FileName, s_offset)
                End If
            End Function

            ''' <summary>
            ''' Same flag-then-three-bytes layout as Name, but holding x, y and s.
            ''' </summary>
            Public Shared Function NumberFront(OnOFF_Offset As String, x_offset As String, y_offset As String, s_offset As String, OnOff_Box As CheckBox,
                                               x_control As NumericUpDown, y_control As NumericUpDown, s_Control As NumericUpDown, Write As Boolean)
                Dim OnOFF As Byte = 0
                If Write Then
                    If OnOff_Box.Checked Then
                        OnOFF = 1
                        DataManager.WriteData(MainForm.Open.FileName, OnOFF_Offset, OnOFF)
                    ElseIf Not OnOff_Box.Checked Then
                        DataManager.WriteData(MainForm.Open.FileName, OnOFF_Offset, OnOFF)
                    End If
                    DataManager.WriteData(MainForm.Open.FileName, x_offset, Convert.ToByte(x_control.Value))
                    DataManager.WriteData(MainForm.Open.FileName, y_offset, Convert.ToByte(y_control.Value))
                    DataManager.WriteData(MainForm.Open.FileName, s_offset, Convert.ToByte(s_Control.Value))
                Else
                    ' As in Name, flag values other than 0 and 1 leave the box untouched.
                    If DataManager.ReadDataByte(MainForm.Open.FileName, OnOFF_Offset) = 1 Then
                        OnOff_Box.Checked = True
                    ElseIf DataManager.ReadDataByte(MainForm.Open.FileName, OnOFF_Offset) = 0 Then
                        OnOff_Box.Checked = False
                    End If
                    x_control.Value = DataManager.ReadDataByte(MainForm.Open.FileName, x_offset)
                    y_control.Value = DataManager.ReadDataByte(MainForm.Open.FileName, y_offset)
                    s_Control.Value = DataManager.ReadDataByte(MainForm.Open.FileName, s_offset)
                End If
            End Function

            ''' <summary>
            ''' Stores a combo-box position byte followed by three numbers. On read, a stored
            ''' position beyond the list's last entry makes setting SelectedIndex throw
            ''' ArgumentOutOfRangeException.
            ''' </summary>
            Public Shared Function ShortNum(Pos_Offset As String, x_offset As String, y_offset As String, s_offset As String, Pos_Box As ComboBox, x_control As NumericUpDown,
                                            y_control As NumericUpDown, s_Control As NumericUpDown, Write As Boolean)
                If Write Then
                    DataManager.WriteData(MainForm.Open.FileName, Pos_Offset, CByte(Pos_Box.SelectedIndex))
                    DataManager.WriteData(MainForm.Open.FileName, x_offset, Convert.ToByte(x_control.Value))
                    DataManager.WriteData(MainForm.Open.FileName, y_offset, Convert.ToByte(y_control.Value))
                    DataManager.WriteData(MainForm.Open.FileName, s_offset, Convert.ToByte(s_Control.Value))
                Else
                    Pos_Box.SelectedIndex = DataManager.ReadDataByte(MainForm.Open.FileName, Pos_Offset)
                    x_control.Value = DataManager.ReadDataByte(MainForm.Open.FileName, x_offset)
                    y_control.Value = DataManager.ReadDataByte(MainForm.Open.FileName, y_offset)
                    s_Control.Value = DataManager.ReadDataByte(MainForm.Open.FileName, s_offset)
                End If

            End Function
        End Class
    End Class
End Module
