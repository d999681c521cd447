' Moves the values held in BigConfig_Protect.ConfigList, entries 0 through 73, between the list
' and this form's controls. ReadValue fills the NumericUpDown, CheckBox and ComboBox20 controls
' from the list, and WriteValue copies the same controls back to the same entries, so both methods
' must keep the same pairing of control and index. Entries shown with one decimal place are stored
' as whole tenths and scaled by 10 in each direction. Entries behind a check box hold 1 for
' checked and 0 otherwise. The later blocks pass through Cint16 when reading and Cuint16 when
' writing.
Partial Public Class Frm_ChargeOver
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads each entry from 0 to 73 exactly once. Setting NumericUpDown.Value outside the
    ''' control's Minimum and Maximum, or ComboBox.SelectedIndex past its item count, throws
    ''' ArgumentOutOfRangeException and jumps to the Catch. The rest of the assignments are then
    ''' skipped, so controls above the failing line show list values and those below keep what they
    ''' showed before.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Entries without the /10 are shown as stored, so the control's range must cover the
            ' raw stored number.
            NumericUpDown1.Value = BigConfig_Protect.ConfigList(1).IndataValue
            NumericUpDown2.Value = BigConfig_Protect.ConfigList(2).IndataValue
            NumericUpDown3.Value = BigConfig_Protect.ConfigList(3).IndataValue
            ' The / operator returns a Double even for whole-number operands, so a stored 125
            ' becomes 12.5 and CDec turns it into the Decimal that Value needs. WriteValue
            ' multiplies by 10 to get 125 back.
            NumericUpDown4.Value = CDec(BigConfig_Protect.ConfigList(4).IndataValue / 10)
            NumericUpDown5.Value = BigConfig_Protect.ConfigList(5).IndataValue
            NumericUpDown6.Value = CDec(BigConfig_Protect.ConfigList(6).IndataValue / 10)
            ' Index 7 is skipped here because it backs CheckBox2, so from this line the control
            ' number and the index differ by one (NumericUpDown7 reads entry 8, NumericUpDown12
            ' reads entry 13).
            NumericUpDown7.Value = CDec(BigConfig_Protect.ConfigList(8).IndataValue / 10)
            NumericUpDown8.Value = CDec(BigConfig_Protect.ConfigList(9).IndataValue / 10)
            NumericUpDown9.Value = CDec(BigConfig_Protect.ConfigList(10).IndataValue / 10)
            NumericUpDown10.Value = CDec(BigConfig_Protect.ConfigList(11).IndataValue / 10)
            NumericUpDown11.Value = BigConfig_Protect.ConfigList(12).IndataValue
            NumericUpDown12.Value = CDec(BigConfig_Protect.ConfigList(13).IndataValue / 10)
            ' Only a stored value of exactly 1 checks the box, and 0, 2 or any other number leaves
            ' it unchecked. WriteValue then saves 0, so a value other than 0 or 1 does not survive
            ' a read and write.
            CheckBox1.Checked = IIf(BigConfig_Protect.ConfigList(0).IndataValue = CUShort(1), True, False)
            CheckBox2.Checked = IIf(BigConfig_Protect.ConfigList(7).IndataValue = CUShort(1), True, False)

            ' Control numbers in this block are out of order (NumericUpDown14 reads entry 16,
            ' NumericUpDown18 reads entry 17), so any changed pairing must be made in the matching
            ' line of WriteValue as well.
            NumericUpDown15.Value = BigConfig_Protect.ConfigList(15).IndataValue
            NumericUpDown14.Value = BigConfig_Protect.ConfigList(16).IndataValue
            NumericUpDown18.Value = BigConfig_Protect.ConfigList(17).IndataValue
            NumericUpDown16.Value = CDec(BigConfig_Protect.ConfigList(18).IndataValue / 10)
            NumericUpDown22.Value = CDec(BigConfig_Protect.ConfigList(25).IndataValue / 10)
            NumericUpDown21.Value = CDec(BigConfig_Protect.ConfigList(26).IndataValue / 10)
            NumericUpDown20.Value = CDec(BigConfig_Protect.ConfigList(27).IndataValue / 10)
            NumericUpDown19.Value = CDec(BigConfig_Protect.ConfigList(28).IndataValue / 10)
            CheckBox3.Checked = IIf(BigConfig_Protect.ConfigList(14).IndataValue = CUShort(1), True, False)
            CheckBox4.Checked = IIf(BigConfig_Protect.ConfigList(24).IndataValue = CUShort(1), True, False)
            CheckBox14.Checked = IIf(BigConfig_Protect.ConfigList(19).IndataValue = CUShort(1), True, False)

            NumericUpDown57.Value = BigConfig_Protect.ConfigList(20).IndataValue
            NumericUpDown56.Value = BigConfig_Protect.ConfigList(21).IndataValue
            NumericUpDown59.Value = BigConfig_Protect.ConfigList(22).IndataValue
            NumericUpDown58.Value = CDec(BigConfig_Protect.ConfigList(23).IndataValue / 10)

            NumericUpDown17.Value = CDec(BigConfig_Protect.ConfigList(30).IndataValue / 10)
            NumericUpDown13.Value = CDec(BigConfig_Protect.ConfigList(31).IndataValue / 10)
            NumericUpDown24.Value = CDec(BigConfig_Protect.ConfigList(32).IndataValue / 10)
            NumericUpDown23.Value = CDec(BigConfig_Protect.ConfigList(33).IndataValue / 10)

            NumericUpDown30.Value = CDec(BigConfig_Protect.ConfigList(35).IndataValue / 10)
            NumericUpDown29.Value = CDec(BigConfig_Protect.ConfigList(36).IndataValue / 10)
            NumericUpDown28.Value = CDec(BigConfig_Protect.ConfigList(37).IndataValue / 10)
            NumericUpDown27.Value = CDec(BigConfig_Protect.ConfigList(38).IndataValue / 10)
            NumericUpDown26.Value = CDec(BigConfig_Protect.ConfigList(39).IndataValue / 10)

            NumericUpDown53.Value = CDec(BigConfig_Protect.ConfigList(40).IndataValue / 10)
            NumericUpDown52.Value = CDec(BigConfig_Protect.ConfigList(41).IndataValue / 10)
            NumericUpDown25.Value = CDec(BigConfig_Protect.ConfigList(42).IndataValue / 10)
            CheckBox5.Checked = IIf(BigConfig_Protect.ConfigList(29).IndataValue = CUShort(1), True, False)
            CheckBox6.Checked = IIf(BigConfig_Protect.ConfigList(34).IndataValue = CUShort(1), True, False)

            ' From here the raw value passes through Cint16 with no scaling. Each group of three
            ' entries follows its flag entry: 44 then 45 to 47, 48 then 49 to 51, 52 then 53 to
            ' 55, and the same pattern runs on through 71.
            NumericUpDown32.Value = Cint16(BigConfig_Protect.ConfigList(45).IndataValue)
            NumericUpDown31.Value = Cint16(BigConfig_Protect.ConfigList(46).IndataValue)
            NumericUpDown34.Value = Cint16(BigConfig_Protect.ConfigList(47).IndataValue)

            NumericUpDown35.Value = Cint16(BigConfig_Protect.ConfigList(49).IndataValue)
            NumericUpDown33.Value = Cint16(BigConfig_Protect.ConfigList(50).IndataValue)
            NumericUpDown36.Value = Cint16(BigConfig_Protect.ConfigList(51).IndataValue)

            NumericUpDown38.Value = Cint16(BigConfig_Protect.ConfigList(53).IndataValue)
            NumericUpDown37.Value = Cint16(BigConfig_Protect.ConfigList(54).IndataValue)
            NumericUpDown39.Value = Cint16(BigConfig_Protect.ConfigList(55).IndataValue)
            CheckBox7.Checked = IIf(BigConfig_Protect.ConfigList(44).IndataValue = CUShort(1), True, False)
            CheckBox8.Checked = IIf(BigConfig_Protect.ConfigList(48).IndataValue = CUShort(1), True, False)
            CheckBox9.Checked = IIf(BigConfig_Protect.ConfigList(52).IndataValue = CUShort(1), True, False)


            NumericUpDown41.Value = Cint16(BigConfig_Protect.ConfigList(57).IndataValue)
            NumericUpDown40.Value = Cint16(BigConfig_Protect.ConfigList(58).IndataValue)
            NumericUpDown42.Value = Cint16(BigConfig_Protect.ConfigList(59).IndataValue)

            NumericUpDown44.Value = Cint16(BigConfig_Protect.ConfigList(61).IndataValue)
            NumericUpDown43.Value = Cint16(BigConfig_Protect.ConfigList(62).IndataValue)
            NumericUpDown45.Value = Cint16(BigConfig_Protect.ConfigList(63).IndataValue)
            CheckBox10.Checked = IIf(BigConfig_Protect.ConfigList(56).IndataValue = CUShort(1), True, False)
            CheckBox11.Checked = IIf(BigConfig_Protect.ConfigList(60).IndataValue = CUShort(1), True, False)

            NumericUpDown47.Value = Cint16(BigConfig_Protect.ConfigList(65).IndataValue)
            NumericUpDown46.Value = Cint16(BigConfig_Protect.ConfigList(66).IndataValue)
            NumericUpDown48.Value = Cint16(BigConfig_Protect.ConfigList(67).IndataValue)

            NumericUpDown50.Value = Cint16(BigConfig_Protect.ConfigList(69).IndataValue)
            NumericUpDown49.Value = Cint16(BigConfig_Protect.ConfigList(70).IndataValue)
            NumericUpDown51.Value = Cint16(BigConfig_Protect.ConfigList(71).IndataValue)
            CheckBox12.Checked = IIf(BigConfig_Protect.ConfigList(64).IndataValue = CUShort(1), True, False)
            CheckBox13.Checked = IIf(BigConfig_Protect.ConfigList(68).IndataValue = CUShort(1), True, False)


            ' Entry 43 sits between the tenths block that ends at 42 and the flag at 44, and 72
            ' and 73 are the last two entries, so these three are read here rather than with their
            ' neighbours.
            NumericUpDown54.Value = Cint16(BigConfig_Protect.ConfigList(43).IndataValue)
            NumericUpDown55.Value = Cint16(BigConfig_Protect.ConfigList(72).IndataValue)
            ' The stored number is the zero-based position of the chosen item, so 2 selects the
            ' third item. It must be below the item count, or -1 for no selection, or the
            ' assignment throws.
            ComboBox20.SelectedIndex = Cint16(BigConfig_Protect.ConfigList(73).IndataValue)

        Catch ex As Exception
            ' After the message box is closed the Sub returns normally, so the caller gets no sign
            ' that loading stopped partway.
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical, Nothing)
        End Try


    End Sub


    ''' <summary>
    ''' Writes each entry from 0 to 73 once, using the same control for each index as ReadValue.
    ''' There is no Try here, so an exception reaches the caller and entries written before the
    ''' failing line stay changed.
    ''' </summary>
    Private Sub WriteValue()
        ' Values without the *10 are stored as the control shows them, matching the unscaled reads
        ' in ReadValue.
        BigConfig_Protect.ConfigList(1).IndataValue = NumericUpDown1.Value
        BigConfig_Protect.ConfigList(2).IndataValue = NumericUpDown2.Value
        BigConfig_Protect.ConfigList(3).IndataValue = NumericUpDown3.Value
        ' Multiplying by 10 stores tenths as a whole number, so 12.5 becomes 125, which ReadValue
        ' divides back to 12.5.
        BigConfig_Protect.ConfigList(4).IndataValue = NumericUpDown4.Value * 10
        BigConfig_Protect.ConfigList(5).IndataValue = NumericUpDown5.Value
        BigConfig_Protect.ConfigList(6).IndataValue = NumericUpDown6.Value * 10

        ' NumericUpDown7 goes to entry 8 because entry 7 holds CheckBox2's flag, written a few
        ' lines below.
        BigConfig_Protect.ConfigList(8).IndataValue = NumericUpDown7.Value * 10
        BigConfig_Protect.ConfigList(9).IndataValue = NumericUpDown8.Value * 10
        BigConfig_Protect.ConfigList(10).IndataValue = NumericUpDown9.Value * 10
        BigConfig_Protect.ConfigList(11).IndataValue = NumericUpDown10.Value * 10
        BigConfig_Protect.ConfigList(12).IndataValue = NumericUpDown11.Value
        BigConfig_Protect.ConfigList(13).IndataValue = NumericUpDown12.Value * 10
        ' A checked box is stored as 1 and an unchecked one as 0, matching ReadValue, which checks
        ' the box only for 1.
        BigConfig_Protect.ConfigList(0).IndataValue = IIf(CheckBox1.Checked = True, CUShort(1), CUShort(0))
        BigConfig_Protect.ConfigList(7).IndataValue = IIf(CheckBox2.Checked = True, CUShort(1), CUShort(0))

        ' The pairings here must mirror ReadValue exactly (NumericUpDown14 to entry 16,
        ' NumericUpDown18 to entry 17), or values would move between entries on each read and
        ' write.
        BigConfig_Protect.ConfigList(15).IndataValue = NumericUpDown15.Value
        BigConfig_Protect.ConfigList(16).IndataValue = NumericUpDown14.Value
        BigConfig_Protect.ConfigList(17).IndataValue = NumericUpDown18.Value
        BigConfig_Protect.ConfigList(18).IndataValue = NumericUpDown16.Value * 10
        BigConfig_Protect.ConfigList(25).IndataValue = NumericUpDown22.Value * 10
        BigConfig_Protect.ConfigList(26).IndataValue = NumericUpDown21.Value * 10
        BigConfig_Protect.ConfigList(27).IndataValue = NumericUpDown20.Value * 10
        BigConfig_Protect.ConfigList(28).IndataValue = NumericUpDown19.Value * 10
        BigConfig_Protect.ConfigList(14).IndataValue = IIf(CheckBox3.Checked = True, CUShort(1), CUShort(0))
        BigConfig_Protect.ConfigList(24).IndataValue = IIf(CheckBox4.Checked = True, CUShort(1), CUShort(0))
        BigConfig_Protect.ConfigList(19).IndataValue = IIf(CheckBox14.Checked = True, CUShort(1), CUShort(0))

        BigConfig_Protect.ConfigList(20).IndataValue = NumericUpDown57.Value
        BigConfig_Protect.ConfigList(21).IndataValue = NumericUpDown56.Value
        BigConfig_Protect.ConfigList(22).IndataValue = NumericUpDown59.Value
        BigConfig_Protect.ConfigList(23).IndataValue = NumericUpDown58.Value * 10

        BigConfig_Protect.ConfigList(30).IndataValue = NumericUpDown17.Value * 10
        BigConfig_Protect.ConfigList(31).IndataValue = NumericUpDown13.Value * 10
        BigConfig_Protect.ConfigList(32).IndataValue = NumericUpDown24.Value * 10
        BigConfig_Protect.ConfigList(33).IndataValue = NumericUpDown23.Value * 10

        BigConfig_Protect.ConfigList(35).IndataValue = NumericUpDown30.Value * 10
        BigConfig_Protect.ConfigList(36).IndataValue = NumericUpDown29.Value * 10
        BigConfig_Protect.ConfigList(37).IndataValue = NumericUpDown28.Value * 10
        BigConfig_Protect.ConfigList(38).IndataValue = NumericUpDown27.Value * 10
        BigConfig_Protect.ConfigList(39).IndataValue = NumericUpDown26.Value * 10

        BigConfig_Protect.ConfigList(40).IndataValue = NumericUpDown53.Value * 10
        BigConfig_Protect.ConfigList(41).IndataValue = NumericUpDown52.Value * 10
        BigConfig_Protect.ConfigList(42).IndataValue = NumericUpDown25.Value * 10
        BigConfig_Protect.ConfigList(29).IndataValue = IIf(CheckBox5.Checked = True, CUShort(1), CUShort(0))
        BigConfig_Protect.ConfigList(34).IndataValue = IIf(CheckBox6.Checked = True, CUShort(1), CUShort(0))

        ' These blocks pass the control value through Cuint16 without scaling, where ReadValue
        ' used Cint16. Each flag is written after its group but lands at the index just before it,
        ' such as 44 for 45 to 47.
        BigConfig_Protect.ConfigList(45).IndataValue = Cuint16(NumericUpDown32.Value)
        BigConfig_Protect.ConfigList(46).IndataValue = Cuint16(NumericUpDown31.Value)
        BigConfig_Protect.ConfigList(47).IndataValue = Cuint16(NumericUpDown34.Value)

        BigConfig_Protect.ConfigList(49).IndataValue = Cuint16(NumericUpDown35.Value)
        BigConfig_Protect.ConfigList(50).IndataValue = Cuint16(NumericUpDown33.Value)
        BigConfig_Protect.ConfigList(51).IndataValue = Cuint16(NumericUpDown36.Value)

        BigConfig_Protect.ConfigList(53).IndataValue = Cuint16(NumericUpDown38.Value)
        BigConfig_Protect.ConfigList(54).IndataValue = Cuint16(NumericUpDown37.Value)
        BigConfig_Protect.ConfigList(55).IndataValue = Cuint16(NumericUpDown39.Value)
        BigConfig_Protect.ConfigList(44).IndataValue = IIf(CheckBox7.Checked = True, CUShort(1), CUShort(0))
        BigConfig_Protect.ConfigList(48).IndataValue = IIf(CheckBox8.Checked = True, CUShort(1), CUShort(0))
        BigConfig_Protect.ConfigList(52).IndataValue = IIf(CheckBox9.Checked = True, CUShort(1), CUShort(0))


        BigConfig_Protect.ConfigList(57).IndataValue = Cuint16(NumericUpDown41.Value)
        BigConfig_Protect.ConfigList(58).IndataValue = Cuint16(NumericUpDown40.Value)
        BigConfig_Protect.ConfigList(59).IndataValue = Cuint16(NumericUpDown42.Value)

        BigConfig_Protect.ConfigList(61).IndataValue = Cuint16(NumericUpDown44.Value)
        BigConfig_Protect.ConfigList(62).IndataValue = Cuint16(NumericUpDown43.Value)
        BigConfig_Protect.ConfigList(63).IndataValue = Cuint16(NumericUpDown45.Value)
        BigConfig_Protect.ConfigList(56).IndataValue = IIf(CheckBox10.Checked = True, CUShort(1), CUShort(0))
        BigConfig_Protect.ConfigList(60).IndataValue = IIf(CheckBox11.Checked = True, CUShort(1), CUShort(0))

        BigConfig_Protect.ConfigList(65).IndataValue = Cuint16(NumericUpDown47.Value)
        BigConfig_Protect.ConfigList(66).IndataValue = Cuint16(NumericUpDown46.Value)
        BigConfig_Protect.ConfigList(67).IndataValue = Cuint16(NumericUpDown48.Value)

        BigConfig_Protect.ConfigList(69).IndataValue = Cuint16(NumericUpDown50.Value)
        BigConfig_Protect.ConfigList(70).IndataValue = Cuint16(NumericUpDown49.Value)
        BigConfig_Protect.ConfigList(71).IndataValue = Cuint16(NumericUpDown51.Value)
        BigConfig_Protect.ConfigList(64).IndataValue = IIf(CheckBox12.Checked = True, CUShort(1), CUShort(0))
        BigConfig_Protect.ConfigList(68).IndataValue = IIf(CheckBox13.Checked = True, CUShort(1), CUShort(0))

        ' Entries 43, 72 and 73 are written last, in the same order ReadValue reads them.
        BigConfig_Protect.ConfigList(43).IndataValue = Cuint16(NumericUpDown54.Value)
        BigConfig_Protect.ConfigList(72).IndataValue = Cuint16(NumericUpDown55.Value)
        ' SelectedIndex is the zero-based position of the chosen item and is -1 when no item is
        ' selected.
        BigConfig_Protect.ConfigList(73).IndataValue = Cuint16(ComboBox20.SelectedIndex)
    End Sub
End Class
