' Turns the kit settings shown on the team editor into one plain-text block, with one tag and its
' value on each line. Export reads every control through the form's default instance, so the
' values come from that instance and not from any other open copy of the form. After a header and
' the texture entry, it writes three sections: goalkeeper ({GK}), home ({PL1}) and away ({PL2}).
' Each section has the same keys in the same order, and a closing marker line ends the block.
' Nothing is saved here; the caller gets the finished string.
Partial Public Class TeamInfo_Edit
    Inherits Form

    Partial Public Class TeamImport_Export
        ''' <summary>
        ''' Being Shared, it needs no instance. It has no As clause, so its declared return type is
        ''' Object, but the value it returns is always the String built up by the concatenations
        ''' below.
        ''' </summary>
        Public Shared Function Export()
            ' Every later entry is added as vbNewLine (carriage return plus line feed) followed by
            ' its text, so the block begins with this header and has no line break at its end.
            Dim Kit_Exp As String = "### Data From Kit Relink 2012 By SampleAuthor ###"
            Kit_Exp &= vbNewLine & "/**//**//**//**/ KIT PARAMETER /**//**//**//**/"
            ' The value follows the tag with no separator, so index 3 gives "[TEXTURE ID]3". Both
            ' the zero-based index and, on the next line, the item's display text are recorded.
            Kit_Exp &= vbNewLine & "[TEXTURE ID]" & CStr(TeamInfo_Edit.KitTextureID.SelectedIndex) 'Index
            ' A selection is needed here. When SelectedIndex is -1, SelectedItem is Nothing,
            ' calling ToString on it raises a NullReferenceException, and Export throws instead of
            ' returning; the same holds for every PARAM line below.
            Kit_Exp &= vbNewLine & "[TEXTURE ID PARAM]" & TeamInfo_Edit.KitTextureID.SelectedItem.ToString 'Param

            '……………………………………………………………………GK
            Kit_Exp &= vbNewLine & "/**/GoalKeepers/**/"
            ' NumericUpDown.Value is a Decimal, and CStr formats it with the current culture. A
            ' fractional value such as 1.5 may come out as "1,5" on some systems, while a whole
            ' value such as 12 prints as "12".
            Kit_Exp &= vbNewLine & "{GK}[MODEL]" & CStr(TeamInfo_Edit.GK_KitModel_Numer.Value) 'GK_Model ID Int
            ' Converting the check state to Decimal writes True as 1 and False as 0, not as words.
            Kit_Exp &= vbNewLine & "{GK}[NAME]" & CStr(Convert.ToDecimal(TeamInfo_Edit.GK_Name_OnOff.Checked)) 'GK_Name true or false
            ' [Y], [S] and [C] appear again in the home and away sections. Only the {GK}, {PL1} or
            ' {PL2} prefix tells those entries apart.
            Kit_Exp &= vbNewLine & "{GK}[Y]" & CStr(TeamInfo_Edit.GK_NameY.Value) 'GK_NameY
            Kit_Exp &= vbNewLine & "{GK}[S]" & CStr(TeamInfo_Edit.GK_NameS.Value) 'GK_NameS
            Kit_Exp &= vbNewLine & "{GK}[C]" & CStr(TeamInfo_Edit.GK_NameC.Value) 'GK_NameC

            ' The kit style list is written twice, as its index here and as its item text on the
            ' next line.
            Kit_Exp &= vbNewLine & "{GK}[KIT STYLE]" & CStr(TeamInfo_Edit.GK_KitStyle_cmb.SelectedIndex) 'Int Nr
            Kit_Exp &= vbNewLine & "{GK}[KIT STYLE PARAM]" & TeamInfo_Edit.GK_KitStyle_cmb.SelectedItem.ToString


            Kit_Exp &= vbNewLine & "{GK}[BACK NUMBER Y]" & CStr(TeamInfo_Edit.GK_BackNumberY.Value) 'GK_BackNumberY
            Kit_Exp &= vbNewLine & "{GK}[BACK NUMBER S]" & CStr(TeamInfo_Edit.GK_BackNumberS.Value) ' GK_BackNumberS

            ' This uses the same Decimal conversion as the name switch: a ticked box gives
            ' "{GK}[FRONT NUMBER ON]1" and a cleared one gives "{GK}[FRONT NUMBER ON]0".
            Kit_Exp &= vbNewLine & "{GK}[FRONT NUMBER ON]" & CStr(Convert.ToDecimal(TeamInfo_Edit.GK_FrontNumber_OnOff.Checked)) 'GK_FronNumber_OnOff
            Kit_Exp &= vbNewLine & "{GK}[FRONT NUMBER X]" & CStr(TeamInfo_Edit.GK_FrontNumberX.Value) 'GK_FronNumberX
            Kit_Exp &= vbNewLine & "{GK}[FRONT NUMBER Y]" & CStr(TeamInfo_Edit.GK_FrontNumberY.Value) 'GK_FronNumberY
            Kit_Exp &= vbNewLine & "{GK}[FRONT NUMBER S]" & CStr(TeamInfo_Edit.GK_FrontNumberS.Value) 'GK_FronNumberS

            ' Like the kit style pair, the side list writes its index and then its item text, and
            ' the second line needs an item to be selected.
            Kit_Exp &= vbNewLine & "{GK}[SHORT NUMBER SIDE]" & CStr(TeamInfo_Edit.GK_ShorNum_Side.SelectedIndex) 'GK_ShortNumberSide Int
            Kit_Exp &= vbNewLine & "{GK}[SHORT NUMBER SIDE PARAM]" & TeamInfo_Edit.GK_ShorNum_Side.SelectedItem.ToString
            Kit_Exp &= vbNewLine & "{GK}[SHORT NUMBER X]" & CStr(TeamInfo_Edit.GK_ShorNumX.Value) 'GK_ShortNumberX
            Kit_Exp &= vbNewLine & "{GK}[SHORT NUMBER Y]" & CStr(TeamInfo_Edit.GK_ShorNumY.Value) 'GK_ShortNumberY
            Kit_Exp &= vbNewLine & "{GK}[SHORT NUMBER S]" & CStr(TeamInfo_Edit.GK_ShorNumS.Value) 'GK_ShortNumberS

            '…………Home…………………………………………………………………
            Kit_Exp &= vbNewLine & "/**/Home/**/"
            ' The home section repeats the goalkeeper keys one for one under the {PL1} prefix. The
            ' three sections stay parallel only while every key is added to, removed from, or
            ' reordered in all of them together.
            Kit_Exp &= vbNewLine & "{PL1}[MODEL]" & CStr(TeamInfo_Edit.PL1_KitModel_Numer.Value) 'PL1_Model ID Int
            Kit_Exp &= vbNewLine & "{PL1}[NAME]" & CStr(Convert.ToDecimal(TeamInfo_Edit.PL1_Name_OnOff.Checked)) 'PL1_Name true or false
            Kit_Exp &= vbNewLine & "{PL1}[Y]" & CStr(TeamInfo_Edit.PL1_NameY.Value) 'PL1_NameY
            Kit_Exp &= vbNewLine & "{PL1}[S]" & CStr(TeamInfo_Edit.PL1_NameS.Value) 'PL1_NameS
            Kit_Exp &= vbNewLine & "{PL1}[C]" & CStr(TeamInfo_Edit.PL1_NameC.Value) 'PL1_NameC

            Kit_Exp &= vbNewLine & "{PL1}[KIT STYLE]" & CStr(TeamInfo_Edit.PL1_KitStyle_cmb.SelectedIndex) 'Int
            Kit_Exp &= vbNewLine & "{PL1}[KIT STYLE PARAM]" & TeamInfo_Edit.PL1_KitStyle_cmb.SelectedItem.ToString

            Kit_Exp &= vbNewLine & "{PL1}[BACK NUMBER Y]" & CStr(TeamInfo_Edit.PL1_BackNumberY.Value) 'PL1_BackNumberY
            Kit_Exp &= vbNewLine & "{PL1}[BACK NUMBER S]" & CStr(TeamInfo_Edit.PL1_BackNumberS.Value) ' PL1_BackNumberS

            Kit_Exp &= vbNewLine & "{PL1}[FRONT NUMBER ON]" & CStr(Convert.ToDecimal(TeamInfo_Edit.PL1_FrontNumber_OnOff.Checked)) 'PL1_FronNumber_OnOff
            Kit_Exp &= vbNewLine & "{PL1}[FRONT NUMBER X]" & CStr(TeamInfo_Edit.PL1_FrontNumberX.Value) 'PL1_FronNumberX
            Kit_Exp &= vbNewLine & "{PL1}[FRONT NUMBER Y]" & CStr(TeamInfo_Edit.PL1_FrontNumberY.Value) 'PL1_FronNumberY
            Kit_Exp &= vbNewLine & "{PL1}[FRONT NUMBER S]" & CStr(TeamInfo_Edit.PL1_FrontNumberS.Value) 'PL1_FronNumberS
            Kit_Exp &= vbNewLine & "{PL1}[SHORT NUMBER SIDE]" & CStr(TeamInfo_Edit.PL1_ShorNum_Side.SelectedIndex) 'PL1_ShortNumberSide - Int
            Kit_Exp &= vbNewLine & "{PL1}[SHORT NUMBER SIDE PARAM]" & TeamInfo_Edit.PL1_ShorNum_Side.SelectedItem.ToString
            Kit_Exp &= vbNewLine & "{PL1}[SHORT NUMBER X]" & CStr(TeamInfo_Edit.PL1_ShorNumX.Value) 'PL1_ShortNumberX
            Kit_Exp &= vbNewLine & "{PL1}[SHORT NUMBER Y]" & CStr(TeamInfo_Edit.PL1_ShorNumY.Value) 'PL1_ShortNumberY
            Kit_Exp &= vbNewLine & "{PL1}[SHORT NUMBER S]" & CStr(TeamInfo_Edit.PL1_ShorNumS.Value) 'PL1_ShortNumberS


            '…………………AWAY………………………………
            Kit_Exp &= vbNewLine & "/**/Away/**/"
            ' The away section uses the same key list and order again, under {PL2}.
            Kit_Exp &= vbNewLine & "{PL2}[MODEL]" & CStr(TeamInfo_Edit.PL2_KitModel_Numer.Value) 'PL2_Model ID Int
            Kit_Exp &= vbNewLine & "{PL2}[NAME]" & CStr(Convert.ToDecimal(TeamInfo_Edit.PL2_Name_OnOff.Checked)) 'PL2_Name true or false
            Kit_Exp &= vbNewLine & "{PL2}[Y]" & CStr(TeamInfo_Edit.PL2_NameY.Value) 'PL2_NameY
            Kit_Exp &= vbNewLine & "{PL2}[S]" & CStr(TeamInfo_Edit.PL2_NameS.Value) 'PL2_NameS
            Kit_Exp &= vbNewLine & "{PL2}[C]" & CStr(TeamInfo_Edit.PL2_NameC.Value) 'PL2_NameC


            Kit_Exp &= vbNewLine & "{PL2}[KIT STYLE]" & CStr(TeamInfo_Edit.PL2_KitStyle_cmb.SelectedIndex) 'Int
            Kit_Exp &= vbNewLine & "{PL2}[KIT STYLE PARAM]" & TeamInfo_Edit.PL2_KitStyle_cmb.SelectedItem.ToString

            Kit_Exp &= vbNewLine & "{PL2}[BACK NUMBER Y]" & CStr(TeamInfo_Edit.PL2_BackNumberY.Value) 'PL2_BackNumberY
            Kit_Exp &= vbNewLine & "{PL2}[BACK NUMBER S]" & CStr(TeamInfo_Edit.PL2_BackNumberS.Value) ' PL2_BackNumberS

            Kit_Exp &= vbNewLine & "{PL2}[FRONT NUMBER ON]" & CStr(Convert.ToDecimal(TeamInfo_Edit.PL2_FrontNumber_OnOff.Checked)) 'PL2_FronNumber_OnOff
            Kit_Exp &= vbNewLine & "{PL2}[FRONT NUMBER X]" & CStr(TeamInfo_Edit.PL2_FrontNumberX.Value) 'PL2_FronNumberX
            Kit_Exp &= vbNewLine & "{PL2}[FRONT NUMBER Y]" & CStr(TeamInfo_Edit.PL2_FrontNumberY.Value) 'PL2_FronNumberY
            Kit_Exp &= vbNewLine & "{PL2}[FRONT NUMBER S]" & CStr(TeamInfo_Edit.PL2_FrontNumberS.Value) 'PL2_FronNumberS

            Kit_Exp &= vbNewLine & "{PL2}[SHORT NUMBER SIDE]" & CStr(TeamInfo_Edit.PL2_ShorNum_Side.SelectedIndex) 'PL2_ShortNumberSide - Int
            Kit_Exp &= vbNewLine & "{PL2}[SHORT NUMBER SIDE PARAM]" & TeamInfo_Edit.PL2_ShorNum_Side.SelectedItem.ToString
            Kit_Exp &= vbNewLine & "{PL2}[SHORT NUMBER X]" & CStr(TeamInfo_Edit.PL2_ShorNumX.Value) 'PL2_ShortNumberX
            Kit_Exp &= vbNewLine & "{PL2}[SHORT NUMBER Y]" & CStr(TeamInfo_Edit.PL2_ShorNumY.Value) 'PL2_ShortNumberY
            Kit_Exp &= vbNewLine & "{PL2}[SHORT NUMBER S]" & CStr(TeamInfo_Edit.PL2_ShorNumS.Value) 'PL2_ShortNumberS
            ' This is the last entry and has no trailing newline. Its wording differs from the
            ' header line written first.
            Kit_Exp &= vbNewLine & "### Data From Of Manager 2012 By SampleAuthor ###"
            Return Kit_Exp
        End Function
    End Class

End Class
