' Fills the kit settings controls of the TeamInfo_Edit form from tagged text. Import first
' compares the opening of str with a fixed 49-character header. It then reads one texture field,
' 16 fields under the {GK} prefix and 14 under each of {PL1} and {PL2}; the GK section alone has
' model and name-flag fields. Each field is found with InStr, measured up to the next carriage
' return and assigned as a substring to one control. The controls are reached through the form's
' default instance, and the function sets no return value, so those controls are the only place
' the result lands.
Partial Public Class TeamInfo_Edit
    Inherits System.Windows.Forms.Form

    Partial Public Class TeamImport_Export

        ''' <summary>
        ''' Being Shared, Import needs no instance of TeamImport_Export. Assigning String substrings
        ''' straight to Boolean, Integer and numeric properties, and declaring a Function with no As
        ''' clause, both compile only with Option Strict Off, so every conversion below happens
        ''' late, at run time. A caller receives Nothing whether or not parsing took place.
        ''' </summary>
        Public Shared Function Import(ByVal str As String)
            Dim sHeader As String
            ' Mid copies at most 49 characters, which is exactly the length of the header literal
            ' tested below. Text shorter than that yields a shorter string and fails the
            ' comparison. Nothing after the header, such as its line break, is checked here.
            sHeader = Mid(str, 1, 49)
            ' Only text that opens with the line Export writes is parsed. Anything else leaves every
            ' control unchanged and shows the error box.
            If sHeader = "### Data From Kit Relink 2012 By SampleAuthor ###" Then
                ' ID_K holds one scanned character, ID_K_L the value length the scan settles on,
                ' and ID_K_L_Co the position of the first character after a tag. The later fields
                ' reuse the last two rather than declaring their own.
                Dim ID_K As String
                Dim ID_K_L As Integer
                Dim ID_K_L_Co As Integer
                ' InStr is 1-based and returns where the tag starts, so adding the tag length
                ' lands on the first value character. For header & vbCrLf & "[TEXTURE ID]7" &
                ' vbCrLf, the tag starts at 52 and the value at 52 + 12 = 64. If the tag is
                ' absent, InStr returns 0, so the position becomes the tag length itself and both
                ' the scan and the read fall inside the header text.
                ID_K_L_Co = InStr(str, "[TEXTURE ID]") + Len("[TEXTURE ID]")
                ID_K_L = 1
                ' This scan never tests the first value character, only those after it, so every
                ' value needs at least one character. Each line ends with CR LF, so the offset i of
                ' the first CR is the value length: in "[TEXTURE ID]12" & vbCrLf the CR is at i = 2,
                ' so "12" is read. If no CR appears within the loop's limit, the length stays 1 and
                ' only the first character is read. Every field below repeats this scan with a
                ' limit of 4 or 3.
                For i = 1 To 4
                    ' Mid returns an empty string once the position passes the end of str. A value
                    ' at the very end of the text with no trailing CR therefore never matches, and
                    ' its length stays at 1.
                    ID_K = Mid(str, ID_K_L_Co + i, 1)
                    If ID_K = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' Val, unlike the implicit conversions used for every other field, does not throw
                ' on non-numeric text. It reads leading numeric characters and returns 0 when
                ' there are none, so a missing or garbled texture value selects index 0. The read
                ' position is recomputed with InStr rather than taken from ID_K_L_Co.
                TeamInfo_Edit.KitTextureID.SelectedIndex = Val(Mid(str, InStr(str, "[TEXTURE ID]") + Len("[TEXTURE ID]"), ID_K_L))

                Dim GK_M As String
                ' Every field from here on follows the same three steps: locate its tag, reset the
                ' length and scan for the CR, then read the substring at the recomputed tag end.
                ' Each InStr starts at position 1, so tags may appear in any order, and a repeated
                ' tag only counts at its first occurrence.
                ID_K_L_Co = InStr(str, "{GK}[MODEL]") + Len("{GK}[MODEL]")
                ' ID_K_L is reset to 1 before each scan. A scan that finds no CR then reads one
                ' character, not the previous field's length.
                ID_K_L = 1
                For i = 1 To 4
                    GK_M = Mid(str, ID_K_L_Co + i, 1)
                    If GK_M = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' The substring is converted implicitly to the Value property's type. Unlike Val,
                ' this conversion throws an InvalidCastException for text that is not a number.
                ' Such an exception leaves Import at once, and every control set before it keeps
                ' its new value.
                TeamInfo_Edit.GK_KitModel_Numer.Value = Mid(str, InStr(str, "{GK}[MODEL]") + Len("{GK}[MODEL]"), ID_K_L)

                Dim GK_NN As String
                ID_K_L_Co = InStr(str, "{GK}[NAME]") + Len("{GK}[NAME]")
                ID_K_L = 1
                For i = 1 To 3
                    GK_NN = Mid(str, ID_K_L_Co + i, 1)
                    If GK_NN = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' At most 3 characters reach VB's implicit Boolean conversion. "True" finds no CR
                ' within 3 characters, so it is read as "T" and throws. The flag must be
                ' numeric text such as "0" or "-1", where any nonzero number gives True.
                TeamInfo_Edit.GK_Name_OnOff.Checked = Mid(str, InStr(str, "{GK}[NAME]") + Len("{GK}[NAME]"), ID_K_L)

                Dim GK_Y As String
                ID_K_L_Co = InStr(str, "{GK}[Y]") + Len("{GK}[Y]")
                ID_K_L = 1
                ' Name position fields allow up to four characters before the CR. For example,
                ' "{GK}[Y]120" & vbCrLf yields "120".
                For i = 1 To 4
                    GK_Y = Mid(str, ID_K_L_Co + i, 1)
                    If GK_Y = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' {GK}[Y] cannot match inside {GK}[FRONT NUMBER Y] or {GK}[SHORT NUMBER Y]. InStr
                ' needs the brace, the bracket and the Y to be adjacent, and in those longer tags
                ' other text separates them.
                TeamInfo_Edit.GK_NameY.Value = Mid(str, InStr(str, "{GK}[Y]") + Len("{GK}[Y]"), ID_K_L)

                Dim GK_S As String
                ID_K_L_Co = InStr(str, "{GK}[S]") + Len("{GK}[S]")
                ID_K_L = 1
                For i = 1 To 4
                    GK_S = Mid(str, ID_K_L_Co + i, 1)
                    If GK_S = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' S and C follow the same 4-character rule as Y. In "1000" & vbCrLf the CR sits at
                ' offset 4, so all four digits are read, while "10000" has a digit at offset 4,
                ' keeps length 1 and is read as "1".
                TeamInfo_Edit.GK_NameS.Value = Mid(str, InStr(str, "{GK}[S]") + Len("{GK}[S]"), ID_K_L)

                Dim GK_C As String
                ID_K_L_Co = InStr(str, "{GK}[C]") + Len("{GK}[C]")
                ID_K_L = 1
                For i = 1 To 4
                    GK_C = Mid(str, ID_K_L_Co + i, 1)
                    If GK_C = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.GK_NameC.Value = Mid(str, InStr(str, "{GK}[C]") + Len("{GK}[C]"), ID_K_L)

                Dim GK_KS As String
                ID_K_L_Co = InStr(str, "{GK}[KIT STYLE]") + Len("{GK}[KIT STYLE]")
                ID_K_L = 1
                For i = 1 To 3
                    GK_KS = Mid(str, ID_K_L_Co + i, 1)
                    If GK_KS = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' Kit style is limited to 3 characters and reaches SelectedIndex through an
                ' implicit String-to-Integer conversion, so it must be integer text. The standard
                ' list controls accept -1 up to Count - 1 and throw ArgumentOutOfRangeException
                ' outside that range.
                TeamInfo_Edit.GK_KitStyle_cmb.SelectedIndex = Mid(str, InStr(str, "{GK}[KIT STYLE]") + Len("{GK}[KIT STYLE]"), ID_K_L)


                Dim GK_BNY As String
                ID_K_L_Co = InStr(str, "{GK}[BACK NUMBER Y]") + Len("{GK}[BACK NUMBER Y]")
                ID_K_L = 1
                For i = 1 To 4
                    GK_BNY = Mid(str, ID_K_L_Co + i, 1)
                    If GK_BNY = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' Back number fields return to the 4-character limit, so values up to four
                ' characters long are read whole.
                TeamInfo_Edit.GK_BackNumberY.Value = Mid(str, InStr(str, "{GK}[BACK NUMBER Y]") + Len("{GK}[BACK NUMBER Y]"), ID_K_L)



                Dim GK_BNS As String
                ID_K_L_Co = InStr(str, "{GK}[BACK NUMBER S]") + Len("{GK}[BACK NUMBER S]")
                ID_K_L = 1
                For i = 1 To 4
                    GK_BNS = Mid(str, ID_K_L_Co + i, 1)
                    If GK_BNS = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.GK_BackNumberS.Value = Mid(str, InStr(str, "{GK}[BACK NUMBER S]") + Len("{GK}[BACK NUMBER S]"), ID_K_L)

                Dim GK_FNO As String
                ID_K_L_Co = InStr(str, "{GK}[FRONT NUMBER ON]") + Len("{GK}[FRONT NUMBER ON]")
                ID_K_L = 1
                For i = 1 To 3
                    GK_FNO = Mid(str, ID_K_L_Co + i, 1)
                    If GK_FNO = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' The front-number flag uses the same 3-character limit and the same Boolean
                ' conversion as the name flag; text "0" clears the box.
                TeamInfo_Edit.GK_FrontNumber_OnOff.Checked = Mid(str, InStr(str, "{GK}[FRONT NUMBER ON]") + Len("{GK}[FRONT NUMBER ON]"), ID_K_L)

                Dim GK_FNX As String
                ID_K_L_Co = InStr(str, "{GK}[FRONT NUMBER X]") + Len("{GK}[FRONT NUMBER X]")
                ID_K_L = 1
                For i = 1 To 4
                    GK_FNX = Mid(str, ID_K_L_Co + i, 1)
                    If GK_FNX = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' {GK}[FRONT NUMBER X] is 20 characters long. With the tag at position 300 and
                ' "35" & vbCrLf after it, the value starts at 320, the CR is found at offset 2,
                ' and "35" is assigned.
                TeamInfo_Edit.GK_FrontNumberX.Value = Mid(str, InStr(str, "{GK}[FRONT NUMBER X]") + Len("{GK}[FRONT NUMBER X]"), ID_K_L)

                Dim GK_FNY As String
                ID_K_L_Co = InStr(str, "{GK}[FRONT NUMBER Y]") + Len("{GK}[FRONT NUMBER Y]")
                ID_K_L = 1
                For i = 1 To 4
                    GK_FNY = Mid(str, ID_K_L_Co + i, 1)
                    If GK_FNY = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' A sign or decimal point counts toward the limit. "-12.5" is five characters,
                ' finds no CR at offsets 1 to 4, and is read as "-", which then fails the numeric
                ' conversion.
                TeamInfo_Edit.GK_FrontNumberY.Value = Mid(str, InStr(str, "{GK}[FRONT NUMBER Y]") + Len("{GK}[FRONT NUMBER Y]"), ID_K_L)

                Dim GK_FNS As String
                ID_K_L_Co = InStr(str, "{GK}[FRONT NUMBER S]") + Len("{GK}[FRONT NUMBER S]")
                ID_K_L = 1
                For i = 1 To 4
                    GK_FNS = Mid(str, ID_K_L_Co + i, 1)
                    If GK_FNS = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.GK_FrontNumberS.Value = Mid(str, InStr(str, "{GK}[FRONT NUMBER S]") + Len("{GK}[FRONT NUMBER S]"), ID_K_L)


                Dim GK_SNSide As String
                ID_K_L_Co = InStr(str, "{GK}[SHORT NUMBER SIDE]") + Len("{GK}[SHORT NUMBER SIDE]")
                ID_K_L = 1
                For i = 1 To 3
                    GK_SNSide = Mid(str, ID_K_L_Co + i, 1)
                    If GK_SNSide = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' The short-number side goes to SelectedIndex just as kit style does. "-1" &
                ' vbCrLf has its CR at offset 2, so "-1" is read and the selection is cleared,
                ' which the list controls allow.
                TeamInfo_Edit.GK_ShorNum_Side.SelectedIndex = Mid(str, InStr(str, "{GK}[SHORT NUMBER SIDE]") + Len("{GK}[SHORT NUMBER SIDE]"), ID_K_L)

                ' Short number fields use a 3-character limit. "1000" & vbCrLf finds no CR within
                ' offsets 1 to 3, so only "1" is read.
                Dim GK_SNX As String
                ID_K_L_Co = InStr(str, "{GK}[SHORT NUMBER X]") + Len("{GK}[SHORT NUMBER X]")
                ID_K_L = 1
                For i = 1 To 3
                    GK_SNX = Mid(str, ID_K_L_Co + i, 1)
                    If GK_SNX = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.GK_ShorNumX.Value = Mid(str, InStr(str, "{GK}[SHORT NUMBER X]") + Len("{GK}[SHORT NUMBER X]"), ID_K_L)

                Dim GK_SNY As String
                ID_K_L_Co = InStr(str, "{GK}[SHORT NUMBER Y]") + Len("{GK}[SHORT NUMBER Y]")
                ID_K_L = 1
                For i = 1 To 3
                    GK_SNY = Mid(str, ID_K_L_Co + i, 1)
                    If GK_SNY = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.GK_ShorNumY.Value = Mid(str, InStr(str, "{GK}[SHORT NUMBER Y]") + Len("{GK}[SHORT NUMBER Y]"), ID_K_L)

                Dim GK_SNS As String
                ID_K_L_Co = InStr(str, "{GK}[SHORT NUMBER S]") + Len("{GK}[SHORT NUMBER S]")
                ID_K_L = 1
                For i = 1 To 3
                    GK_SNS = Mid(str, ID_K_L_Co + i, 1)
                    If GK_SNS = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' This is the last GK field. A conversion error anywhere up to here leaves the GK
                ' controls read before it changed, while all PL1 and PL2 controls stay as they
                ' were.
                TeamInfo_Edit.GK_ShorNumS.Value = Mid(str, InStr(str, "{GK}[SHORT NUMBER S]") + Len("{GK}[SHORT NUMBER S]"), ID_K_L)

                ' The PL1 section repeats the GK fields from the name position onward, with the
                ' {PL1} prefix and the same per-field limits. It has no model or name-flag field.
                Dim PL1_Y As String
                ID_K_L_Co = InStr(str, "{PL1}[Y]") + Len("{PL1}[Y]")
                ID_K_L = 1
                For i = 1 To 4
                    PL1_Y = Mid(str, ID_K_L_Co + i, 1)
                    If PL1_Y = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' {PL1}[Y] is 8 characters long, so for a tag at position p the value starts at p
                ' + 8. Because the prefixes differ, a {GK} value is never read here.
                TeamInfo_Edit.PL1_NameY.Value = Mid(str, InStr(str, "{PL1}[Y]") + Len("{PL1}[Y]"), ID_K_L)

                Dim PL1_S As String
                ID_K_L_Co = InStr(str, "{PL1}[S]") + Len("{PL1}[S]")
                ID_K_L = 1
                For i = 1 To 4
                    PL1_S = Mid(str, ID_K_L_Co + i, 1)
                    If PL1_S = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL1_NameS.Value = Mid(str, InStr(str, "{PL1}[S]") + Len("{PL1}[S]"), ID_K_L)

                Dim PL1_C As String
                ID_K_L_Co = InStr(str, "{PL1}[C]") + Len("{PL1}[C]")
                ID_K_L = 1
                For i = 1 To 4
                    PL1_C = Mid(str, ID_K_L_Co + i, 1)
                    If PL1_C = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL1_NameC.Value = Mid(str, InStr(str, "{PL1}[C]") + Len("{PL1}[C]"), ID_K_L)

                Dim PL1_KS As String
                ID_K_L_Co = InStr(str, "{PL1}[KIT STYLE]") + Len("{PL1}[KIT STYLE]")
                ID_K_L = 1
                For i = 1 To 3
                    PL1_KS = Mid(str, ID_K_L_Co + i, 1)
                    If PL1_KS = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' PL1 kit style has the same 3-character limit and the same SelectedIndex range
                ' rule as the GK kit style.
                TeamInfo_Edit.PL1_KitStyle_cmb.SelectedIndex = Mid(str, InStr(str, "{PL1}[KIT STYLE]") + Len("{PL1}[KIT STYLE]"), ID_K_L)

                Dim PL1_BNY As String
                ID_K_L_Co = InStr(str, "{PL1}[BACK NUMBER Y]") + Len("{PL1}[BACK NUMBER Y]")
                ID_K_L = 1
                For i = 1 To 4
                    PL1_BNY = Mid(str, ID_K_L_Co + i, 1)
                    If PL1_BNY = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL1_BackNumberY.Value = Mid(str, InStr(str, "{PL1}[BACK NUMBER Y]") + Len("{PL1}[BACK NUMBER Y]"), ID_K_L)

                Dim PL1_BNS As String
                ID_K_L_Co = InStr(str, "{PL1}[BACK NUMBER S]") + Len("{PL1}[BACK NUMBER S]")
                ID_K_L = 1
                For i = 1 To 4
                    PL1_BNS = Mid(str, ID_K_L_Co + i, 1)
                    If PL1_BNS = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL1_BackNumberS.Value = Mid(str, InStr(str, "{PL1}[BACK NUMBER S]") + Len("{PL1}[BACK NUMBER S]"), ID_K_L)

                Dim PL1_FNO As String
                ID_K_L_Co = InStr(str, "{PL1}[FRONT NUMBER ON]") + Len("{PL1}[FRONT NUMBER ON]")
                ID_K_L = 1
                For i = 1 To 3
                    PL1_FNO = Mid(str, ID_K_L_Co + i, 1)
                    If PL1_FNO = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' PL1's front-number flag takes numeric text exactly as the GK flags do.
                TeamInfo_Edit.PL1_FrontNumber_OnOff.Checked = Mid(str, InStr(str, "{PL1}[FRONT NUMBER ON]") + Len("{PL1}[FRONT NUMBER ON]"), ID_K_L)

                Dim PL1_FNX As String
                ID_K_L_Co = InStr(str, "{PL1}[FRONT NUMBER X]") + Len("{PL1}[FRONT NUMBER X]")
                ID_K_L = 1
                For i = 1 To 4
                    PL1_FNX = Mid(str, ID_K_L_Co + i, 1)
                    If PL1_FNX = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL1_FrontNumberX.Value = Mid(str, InStr(str, "{PL1}[FRONT NUMBER X]") + Len("{PL1}[FRONT NUMBER X]"), ID_K_L)

                Dim PL1_FNY As String
                ID_K_L_Co = InStr(str, "{PL1}[FRONT NUMBER Y]") + Len("{PL1}[FRONT NUMBER Y]")
                ID_K_L = 1
                For i = 1 To 4
                    PL1_FNY = Mid(str, ID_K_L_Co + i, 1)
                    If PL1_FNY = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL1_FrontNumberY.Value = Mid(str, InStr(str, "{PL1}[FRONT NUMBER Y]") + Len("{PL1}[FRONT NUMBER Y]"), ID_K_L)

                Dim PL1_FNS As String
                ID_K_L_Co = InStr(str, "{PL1}[FRONT NUMBER S]") + Len("{PL1}[FRONT NUMBER S]")
                ID_K_L = 1
                For i = 1 To 4
                    PL1_FNS = Mid(str, ID_K_L_Co + i, 1)
                    If PL1_FNS = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL1_FrontNumberS.Value = Mid(str, InStr(str, "{PL1}[FRONT NUMBER S]") + Len("{PL1}[FRONT NUMBER S]"), ID_K_L)


                Dim PL1_SNSide As String
                ID_K_L_Co = InStr(str, "{PL1}[SHORT NUMBER SIDE]") + Len("{PL1}[SHORT NUMBER SIDE]")
                ID_K_L = 1
                For i = 1 To 3
                    PL1_SNSide = Mid(str, ID_K_L_Co + i, 1)
                    If PL1_SNSide = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL1_ShorNum_Side.SelectedIndex = Mid(str, InStr(str, "{PL1}[SHORT NUMBER SIDE]") + Len("{PL1}[SHORT NUMBER SIDE]"), ID_K_L)

                Dim PL1_SNX As String
                ID_K_L_Co = InStr(str, "{PL1}[SHORT NUMBER X]") + Len("{PL1}[SHORT NUMBER X]")
                ID_K_L = 1
                For i = 1 To 3
                    PL1_SNX = Mid(str, ID_K_L_Co + i, 1)
                    If PL1_SNX = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL1_ShorNumX.Value = Mid(str, InStr(str, "{PL1}[SHORT NUMBER X]") + Len("{PL1}[SHORT NUMBER X]"), ID_K_L)

                Dim PL1_SNY As String
                ID_K_L_Co = InStr(str, "{PL1}[SHORT NUMBER Y]") + Len("{PL1}[SHORT NUMBER Y]")
                ID_K_L = 1
                For i = 1 To 3
                    PL1_SNY = Mid(str, ID_K_L_Co + i, 1)
                    If PL1_SNY = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL1_ShorNumY.Value = Mid(str, InStr(str, "{PL1}[SHORT NUMBER Y]") + Len("{PL1}[SHORT NUMBER Y]"), ID_K_L)

                Dim PL1_SNS As String
                ID_K_L_Co = InStr(str, "{PL1}[SHORT NUMBER S]") + Len("{PL1}[SHORT NUMBER S]")
                ID_K_L = 1
                For i = 1 To 3
                    PL1_SNS = Mid(str, ID_K_L_Co + i, 1)
                    If PL1_SNS = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' This is the last PL1 field. Reaching the next line means every GK and PL1
                ' control has been assigned.
                TeamInfo_Edit.PL1_ShorNumS.Value = Mid(str, InStr(str, "{PL1}[SHORT NUMBER S]") + Len("{PL1}[SHORT NUMBER S]"), ID_K_L)

                '#################################################################################

                Dim PL2_Y As String
                ' The PL2 section repeats PL1 field for field, with the {PL2} prefix. If the text
                ' stops after the PL1 fields, it still passes the header check, but each missing
                ' {PL2} tag gives InStr 0 and its value is read from inside the header.
                ID_K_L_Co = InStr(str, "{PL2}[Y]") + Len("{PL2}[Y]")
                ID_K_L = 1
                For i = 1 To 4
                    PL2_Y = Mid(str, ID_K_L_Co + i, 1)
                    If PL2_Y = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL2_NameY.Value = Mid(str, InStr(str, "{PL2}[Y]") + Len("{PL2}[Y]"), ID_K_L)

                Dim PL2_S As String
                ID_K_L_Co = InStr(str, "{PL2}[S]") + Len("{PL2}[S]")
                ID_K_L = 1
                For i = 1 To 4
                    PL2_S = Mid(str, ID_K_L_Co + i, 1)
                    If PL2_S = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL2_NameS.Value = Mid(str, InStr(str, "{PL2}[S]") + Len("{PL2}[S]"), ID_K_L)

                Dim PL2_C As String
                ID_K_L_Co = InStr(str, "{PL2}[C]") + Len("{PL2}[C]")
                ID_K_L = 1
                For i = 1 To 4
                    PL2_C = Mid(str, ID_K_L_Co + i, 1)
                    If PL2_C = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL2_NameC.Value = Mid(str, InStr(str, "{PL2}[C]") + Len("{PL2}[C]"), ID_K_L)

                Dim PL2_KS As String
                ID_K_L_Co = InStr(str, "{PL2}[KIT STYLE]") + Len("{PL2}[KIT STYLE]")
                ID_K_L = 1
                For i = 1 To 3
                    PL2_KS = Mid(str, ID_K_L_Co + i, 1)
                    If PL2_KS = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' PL2 kit style, like the other sections, must be integer text within the
                ' control's index range.
                TeamInfo_Edit.PL2_KitStyle_cmb.SelectedIndex = Mid(str, InStr(str, "{PL2}[KIT STYLE]") + Len("{PL2}[KIT STYLE]"), ID_K_L)

                Dim PL2_BNY As String
                ID_K_L_Co = InStr(str, "{PL2}[BACK NUMBER Y]") + Len("{PL2}[BACK NUMBER Y]")
                ID_K_L = 1
                For i = 1 To 4
                    PL2_BNY = Mid(str, ID_K_L_Co + i, 1)
                    If PL2_BNY = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL2_BackNumberY.Value = Mid(str, InStr(str, "{PL2}[BACK NUMBER Y]") + Len("{PL2}[BACK NUMBER Y]"), ID_K_L)

                Dim PL2_BNS As String
                ID_K_L_Co = InStr(str, "{PL2}[BACK NUMBER S]") + Len("{PL2}[BACK NUMBER S]")
                ID_K_L = 1
                For i = 1 To 4
                    PL2_BNS = Mid(str, ID_K_L_Co + i, 1)
                    If PL2_BNS = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL2_BackNumberS.Value = Mid(str, InStr(str, "{PL2}[BACK NUMBER S]") + Len("{PL2}[BACK NUMBER S]"), ID_K_L)

                Dim PL2_FNO As String
                ID_K_L_Co = InStr(str, "{PL2}[FRONT NUMBER ON]") + Len("{PL2}[FRONT NUMBER ON]")
                ID_K_L = 1
                For i = 1 To 3
                    PL2_FNO = Mid(str, ID_K_L_Co + i, 1)
                    If PL2_FNO = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL2_FrontNumber_OnOff.Checked = Mid(str, InStr(str, "{PL2}[FRONT NUMBER ON]") + Len("{PL2}[FRONT NUMBER ON]"), ID_K_L)

                Dim PL2_FNX As String
                ID_K_L_Co = InStr(str, "{PL2}[FRONT NUMBER X]") + Len("{PL2}[FRONT NUMBER X]")
                ID_K_L = 1
                For i = 1 To 4
                    PL2_FNX = Mid(str, ID_K_L_Co + i, 1)
                    If PL2_FNX = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL2_FrontNumberX.Value = Mid(str, InStr(str, "{PL2}[FRONT NUMBER X]") + Len("{PL2}[FRONT NUMBER X]"), ID_K_L)

                Dim PL2_FNY As String
                ID_K_L_Co = InStr(str, "{PL2}[FRONT NUMBER Y]") + Len("{PL2}[FRONT NUMBER Y]")
                ID_K_L = 1
                For i = 1 To 4
                    PL2_FNY = Mid(str, ID_K_L_Co + i, 1)
                    If PL2_FNY = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL2_FrontNumberY.Value = Mid(str, InStr(str, "{PL2}[FRONT NUMBER Y]") + Len("{PL2}[FRONT NUMBER Y]"), ID_K_L)

                Dim PL2_FNS As String
                ID_K_L_Co = InStr(str, "{PL2}[FRONT NUMBER S]") + Len("{PL2}[FRONT NUMBER S]")
                ID_K_L = 1
                For i = 1 To 4
                    PL2_FNS = Mid(str, ID_K_L_Co + i, 1)
                    If PL2_FNS = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL2_FrontNumberS.Value = Mid(str, InStr(str, "{PL2}[FRONT NUMBER S]") + Len("{PL2}[FRONT NUMBER S]"), ID_K_L)


                Dim PL2_SNSide As String
                ID_K_L_Co = InStr(str, "{PL2}[SHORT NUMBER SIDE]") + Len("{PL2}[SHORT NUMBER SIDE]")
                ID_K_L = 1
                For i = 1 To 3
                    PL2_SNSide = Mid(str, ID_K_L_Co + i, 1)
                    If PL2_SNSide = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' The PL2 side value follows the same SelectedIndex rules as the GK and PL1 sides.
                TeamInfo_Edit.PL2_ShorNum_Side.SelectedIndex = Mid(str, InStr(str, "{PL2}[SHORT NUMBER SIDE]") + Len("{PL2}[SHORT NUMBER SIDE]"), ID_K_L)

                Dim PL2_SNX As String
                ID_K_L_Co = InStr(str, "{PL2}[SHORT NUMBER X]") + Len("{PL2}[SHORT NUMBER X]")
                ID_K_L = 1
                For i = 1 To 3
                    PL2_SNX = Mid(str, ID_K_L_Co + i, 1)
                    If PL2_SNX = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL2_ShorNumX.Value = Mid(str, InStr(str, "{PL2}[SHORT NUMBER X]") + Len("{PL2}[SHORT NUMBER X]"), ID_K_L)

                Dim PL2_SNY As String
                ID_K_L_Co = InStr(str, "{PL2}[SHORT NUMBER Y]") + Len("{PL2}[SHORT NUMBER Y]")
                ID_K_L = 1
                For i = 1 To 3
                    PL2_SNY = Mid(str, ID_K_L_Co + i, 1)
                    If PL2_SNY = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                TeamInfo_Edit.PL2_ShorNumY.Value = Mid(str, InStr(str, "{PL2}[SHORT NUMBER Y]") + Len("{PL2}[SHORT NUMBER Y]"), ID_K_L)

                Dim PL2_SNS As String
                ID_K_L_Co = InStr(str, "{PL2}[SHORT NUMBER S]") + Len("{PL2}[SHORT NUMBER S]")
                ID_K_L = 1
                For i = 1 To 3
                    PL2_SNS = Mid(str, ID_K_L_Co + i, 1)
                    If PL2_SNS = vbCr Then
                        ID_K_L = i
                        Exit For
                    End If
                Next
                ' This is the final assignment. Only when it succeeds have all the texture, GK,
                ' PL1 and PL2 controls been taken from str.
                TeamInfo_Edit.PL2_ShorNumS.Value = Mid(str, InStr(str, "{PL2}[SHORT NUMBER S]") + Len("{PL2}[SHORT NUMBER S]"), ID_K_L)

            Else
                ' The box is modal with the critical icon, and Import then returns normally
                ' without throwing. The return value is the same as after a successful parse, so
                ' it cannot tell a caller which branch ran.
                MsgBox("Invalid DataFile Imported , Maybe It has invalid encryption", MsgBoxStyle.Critical)
            End If

        End Function


    End Class

End Class
