Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Toggles or re-reads one of the four LEDs kit0 to kit3 on digital port 0. The rule kept
    ''' throughout is that kitN is Red exactly when bit N of LabKitLED is set.
    ''' </summary>
    Public Function LabKit_LED_Work(ByVal changebit As Integer, ByVal WorkType As String)
        Dim ReturnResult As Integer = 1
        ' Only changebit 0 to 3 is handled. For any other value nothing is touched, and the result
        ' depends on lResult left over from an earlier call.
        Select Case changebit
            ' Each of the four cases below is the same code, differing only in which kit control
            ' it recolours. For example, with LabKitLED = 5 (kit0 and kit2 Red), a Reverse on
            ' changebit 1 finds 5 And 2 = 0, turns kit1 Red and raises LabKitLED to 7.
            Case 0
                ' WorkType is matched against exactly two strings. Any other string leaves
                ' LabKitLED and the colours alone, so the return value again comes from the
                ' leftover lResult.
                If WorkType = "Reverse" Then
                    ' The mask is 2 ^ changebit, for example changebit 2 gives 4. Mod 8 keeps the
                    ' shift inside the single byte sent to the port.
                    If (LabKitLED And 2 ^ (changebit Mod 8)) = 0 Then
                        ' The colour and the bit change before the board is written. The display
                        ' is switched ahead of the write and is only undone below if the write
                        ' reports failure.
                        kit0.BackColor = Color.Red
                        ' 2 ^ n is a Double, so the sum is converted back when stored. For
                        ' example, LabKitLED = 7 with changebit 0 gives 7 And 1 = 1, so the Else
                        ' branch runs and stores 6.
                        LabKitLED = LabKitLED + 2 ^ (changebit Mod 8)
                    Else
                        kit0.BackColor = Color.White
                        LabKitLED = LabKitLED - 2 ^ (changebit Mod 8)
                    End If
                    ' The whole LabKitLED byte is written, so every LED is set on each call, not
                    ' only the one toggled.
                    If USBRadioButton.Checked Then
                        ' Port 0 carries all four kit LEDs, so the whole updated byte is sent in
                        ' one call rather than a single bit.
                        lResult = hid_SetDigitalByte(hDevice, 0, LabKitLED)
                    Else
                        lResult = com_SetDigitalByte(hDevice, 0, LabKitLED)
                    End If
                    ' If the write fails, the colour and the bit are flipped back so the display
                    ' and LabKitLED again match the last state that reached the board.
                    If lResult = False Then
                        ' The rollback direction comes from the colour set a few lines above, not
                        ' from the port. White here means the bit was just cleared, so Red and the
                        ' bit are restored. Red means it was just set, so both are removed.
                        If kit0.BackColor = Color.White Then
                            kit0.BackColor = Color.Red
                            LabKitLED = LabKitLED + 2 ^ (changebit Mod 8)
                        Else
                            kit0.BackColor = Color.White
                            LabKitLED = LabKitLED - 2 ^ (changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked Then
                        ' The byte comes back in inData, and the code below reads it from there.
                        ' Only bit changebit of that byte is used by this case.
                        lResult = hid_GetDigitalByte(hDevice, 0, inData)
                    Else
                        lResult = com_GetDigitalByte(hDevice, 0, inData)
                    End If
                    ' The display is corrected only when the read succeeded.
                    If lResult Then
                        ' For example, changebit 3 with inData = 10 returns 10 And 8 = 8.
                        ReturnResult = inData And 2 ^ (changebit Mod 8)
                        ' LabKitLED is adjusted only when the colour disagrees with the read bit.
                        ' Because of that, a bit already set is never added twice and a clear bit
                        ' is never subtracted.
                        If (inData And 2 ^ (changebit Mod 8)) <> 0 Then
                            ' The current colour is the record of what the display shows.
                            ' Comparing against it is what stops LabKitLED from being added to
                            ' twice for a bit that is already set.
                            If kit0.BackColor = Color.White Then
                                kit0.BackColor = Color.Red
                                LabKitLED = LabKitLED + 2 ^ (changebit Mod 8)
                            End If
                        Else
                            ' This is the mirror case: the board reports the bit clear while the
                            ' display shows Red, so both are brought back to off.
                            If kit0.BackColor = Color.Red Then
                                kit0.BackColor = Color.White
                                LabKitLED = LabKitLED - 2 ^ (changebit Mod 8)
                            End If
                        End If
                    End If
                End If
            ' Case 1 keeps the same rules as case 0, with kit1 as the control and mask 2.
            Case 1
                If WorkType = "Reverse" Then
                    If (LabKitLED And 2 ^ (changebit Mod 8)) = 0 Then
                        kit1.BackColor = Color.Red
                        LabKitLED = LabKitLED + 2 ^ (changebit Mod 8)
                    Else
                        kit1.BackColor = Color.White
                        LabKitLED = LabKitLED - 2 ^ (changebit Mod 8)
                    End If
                    If USBRadioButton.Checked Then
                        lResult = hid_SetDigitalByte(hDevice, 0, LabKitLED)
                    Else
                        lResult = com_SetDigitalByte(hDevice, 0, LabKitLED)
                    End If

                    If lResult = False Then
                        If kit1.BackColor = Color.White Then
                            kit1.BackColor = Color.Red
                            LabKitLED = LabKitLED + 2 ^ (changebit Mod 8)
                        Else
                            kit1.BackColor = Color.White
                            LabKitLED = LabKitLED - 2 ^ (changebit Mod 8)
                        End If
                    End If

                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked Then
                        lResult = hid_GetDigitalByte(hDevice, 0, inData)
                    Else
                        lResult = com_GetDigitalByte(hDevice, 0, inData)
                    End If
                    ' Leaving the Select early skips the display correction. ReturnResult stays 1,
                    ' but the final check returns lResult instead, so that 1 is never seen.
                    If lResult = False Then Exit Select
                    ' For changebit 1 the result is either 0 or 2, never 1. Callers testing for on
                    ' must compare with nonzero rather than with 1.
                    ReturnResult = inData And 2 ^ (changebit Mod 8)
                    If (inData And 2 ^ (changebit Mod 8)) <> 0 Then
                        If kit1.BackColor = Color.White Then
                            kit1.BackColor = Color.Red
                            LabKitLED = LabKitLED + 2 ^ (changebit Mod 8)
                        End If
                    Else
                        If kit1.BackColor = Color.Red Then
                            kit1.BackColor = Color.White
                            LabKitLED = LabKitLED - 2 ^ (changebit Mod 8)
                        End If
                    End If
                End If
            ' Case 2 works on kit2 with mask 4. For example, LabKitLED = 7 toggled here finds 7
            ' And 4 = 4, so kit2 turns White and LabKitLED becomes 3.
            Case 2
                If WorkType = "Reverse" Then
                    If (LabKitLED And 2 ^ (changebit Mod 8)) = 0 Then
                        kit2.BackColor = Color.Red
                        LabKitLED = LabKitLED + 2 ^ (changebit Mod 8)
                    Else
                        kit2.BackColor = Color.White
                        LabKitLED = LabKitLED - 2 ^ (changebit Mod 8)
                    End If
                    If USBRadioButton.Checked Then
                        lResult = hid_SetDigitalByte(hDevice, 0, LabKitLED)
                    Else
                        lResult = com_SetDigitalByte(hDevice, 0, LabKitLED)
                    End If

                    If lResult = False Then
                        If kit2.BackColor = Color.White Then
                            kit2.BackColor = Color.Red
                            LabKitLED = LabKitLED + 2 ^ (changebit Mod 8)
                        Else
                            kit2.BackColor = Color.White
                            LabKitLED = LabKitLED - 2 ^ (changebit Mod 8)
                        End If
                    End If

                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked Then
                        lResult = hid_GetDigitalByte(hDevice, 0, inData)
                    Else
                        lResult = com_GetDigitalByte(hDevice, 0, inData)
                    End If
                    ' A failed read leaves kit2 and LabKitLED exactly as they were before the
                    ' call.
                    If lResult = False Then Exit Select

                    ' With inData = 6 this gives 6 And 4 = 4. kit2 is then made Red if it was
                    ' White.
                    ReturnResult = inData And 2 ^ (changebit Mod 8)
                    If (inData And 2 ^ (changebit Mod 8)) <> 0 Then
                        If kit2.BackColor = Color.White Then
                            kit2.BackColor = Color.Red
                            LabKitLED = LabKitLED + 2 ^ (changebit Mod 8)
                        End If
                    Else
                        If kit2.BackColor = Color.Red Then
                            kit2.BackColor = Color.White
                            LabKitLED = LabKitLED - 2 ^ (changebit Mod 8)
                        End If
                    End If
                End If
            ' Case 3 covers the highest LED, kit3, with mask 8. It is the last bit of the low
            ' nibble that this function touches.
            Case 3
                If WorkType = "Reverse" Then
                    If (LabKitLED And 2 ^ (changebit Mod 8)) = 0 Then
                        kit3.BackColor = Color.Red
                        LabKitLED = LabKitLED + 2 ^ (changebit Mod 8)
                    Else
                        kit3.BackColor = Color.White
                        LabKitLED = LabKitLED - 2 ^ (changebit Mod 8)
                    End If
                    If USBRadioButton.Checked Then
                        lResult = hid_SetDigitalByte(hDevice, 0, LabKitLED)
                    Else
                        lResult = com_SetDigitalByte(hDevice, 0, LabKitLED)
                    End If
                    ' The same rollback as the other cases applies here, so kit3 and bit 3 end up
                    ' as they were before the failed write.
                    If lResult = False Then
                        If kit3.BackColor = Color.White Then
                            kit3.BackColor = Color.Red
                            LabKitLED = LabKitLED + 2 ^ (changebit Mod 8)
                        Else
                            kit3.BackColor = Color.White
                            LabKitLED = LabKitLED - 2 ^ (changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked Then
                        lResult = hid_GetDigitalByte(hDevice, 0, inData)
                    Else
                        lResult = com_GetDigitalByte(hDevice, 0, inData)
                    End If
                    If lResult = False Then Exit Select

                    ' For changebit 3 the nonzero result is 8. For example, inData = 9 returns 8
                    ' and inData = 7 returns 0.
                    ReturnResult = inData And 2 ^ (changebit Mod 8)
                    If (inData And 2 ^ (changebit Mod 8)) <> 0 Then
                        If kit3.BackColor = Color.White Then
                            kit3.BackColor = Color.Red
                            LabKitLED = LabKitLED + 2 ^ (changebit Mod 8)
                        End If
                    Else
                        If kit3.BackColor = Color.Red Then
                            kit3.BackColor = Color.White
                            LabKitLED = LabKitLED - 2 ^ (changebit Mod 8)
                        End If
                    End If
                End If
           
        End Select
        ' A successful Reverse returns 1. A successful CorrectType returns the masked input bit,
        ' so 0 means off and any nonzero value means on. A failed call returns lResult itself.
        If (lResult = True) Then
            ' On success the caller gets 1 for Reverse, or the masked bit for CorrectType.
            Return ReturnResult
        Else
            ' Every failure path ends here, so the caller gets the same failure value the port
            ' call produced.
            Return lResult
        End If
    End Function

    'Output------------------------------------------------------------------------------------
    Private Sub Output1Button0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button0.Click
        ' Each output button passes its own number, so these handlers pass Output1_Work indexes 0
        ' to 63.
        Output1_Work(0, "Reverse")
    End Sub
    ''' <summary>
    ''' Every Output1Button handler has the same form: it calls Output1_Work in "Reverse" mode, the
    ''' same mode string LabKit_LED_Work uses for a toggle.
    ''' </summary>
    Private Sub Output1Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button1.Click
        Output1_Work(1, "Reverse")
    End Sub
    Private Sub Output1Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button2.Click
        Output1_Work(2, "Reverse")
    End Sub
    Private Sub Output1Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button3.Click
        Output1_Work(3, "Reverse")
    End Sub
    Private Sub Output1Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button4.Click
        Output1_Work(4, "Reverse")
    End Sub
    Private Sub Output1Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button5.Click
        Output1_Work(5, "Reverse")
    End Sub
    Private Sub Output1Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button6.Click
        Output1_Work(6, "Reverse")
    End Sub
    Private Sub Output1Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button7.Click
        Output1_Work(7, "Reverse")
    End Sub
    Private Sub Output1Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button8.Click
        Output1_Work(8, "Reverse")
    End Sub
    Private Sub Output1Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button9.Click
        Output1_Work(9, "Reverse")
    End Sub
    Private Sub Output1Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button10.Click
        Output1_Work(10, "Reverse")
    End Sub
    Private Sub Output1Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button11.Click
        Output1_Work(11, "Reverse")
    End Sub
    Private Sub Output1Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button12.Click
        Output1_Work(12, "Reverse")
    End Sub
    Private Sub Output1Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button13.Click
        Output1_Work(13, "Reverse")
    End Sub
    Private Sub Output1Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button14.Click
        Output1_Work(14, "Reverse")
    End Sub
    Private Sub Output1Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button15.Click
        Output1_Work(15, "Reverse")
    End Sub
    Private Sub Output1Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button16.Click
        Output1_Work(16, "Reverse")
    End Sub
    Private Sub Output1Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button17.Click
        Output1_Work(17, "Reverse")
    End Sub
    Private Sub Output1Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button18.Click
        Output1_Work(18, "Reverse")
    End Sub
    Private Sub Output1Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button19.Click
        Output1_Work(19, "Reverse")
    End Sub
    Private Sub Output1Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button20.Click
        Output1_Work(20, "Reverse")
    End Sub
    Private Sub Output1Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button21.Click
        Output1_Work(21, "Reverse")
    End Sub
    Private Sub Output1Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button22.Click
        Output1_Work(22, "Reverse")
    End Sub
    Private Sub Output1Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button23.Click
        Output1_Work(23, "Reverse")
    End Sub
    Private Sub Output1Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button24.Click
        Output1_Work(24, "Reverse")
    End Sub
    Private Sub Output1Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button25.Click
        Output1_Work(25, "Reverse")
    End Sub
    Private Sub Output1Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button26.Click
        Output1_Work(26, "Reverse")
    End Sub
    Private Sub Output1Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button27.Click
        Output1_Work(27, "Reverse")
    End Sub
    Private Sub Output1Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button28.Click
        Output1_Work(28, "Reverse")
    End Sub
    Private Sub Output1Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button29.Click
        Output1_Work(29, "Reverse")
    End Sub
    Private Sub Output1Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button30.Click
        Output1_Work(30, "Reverse")
    End Sub
    Private Sub Output1Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button31.Click
        Output1_Work(31, "Reverse")
    End Sub
    Private Sub Output1Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button32.Click
        Output1_Work(32, "Reverse")
    End Sub
    Private Sub Output1Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button33.Click
        Output1_Work(33, "Reverse")
    End Sub
    Private Sub Output1Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button34.Click
        Output1_Work(34, "Reverse")
    End Sub
    Private Sub Output1Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button35.Click
        Output1_Work(35, "Reverse")
    End Sub
    Private Sub Output1Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button36.Click
        Output1_Work(36, "Reverse")
    End Sub
    Private Sub Output1Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button37.Click
        Output1_Work(37, "Reverse")
    End Sub
    Private Sub Output1Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button38.Click
        Output1_Work(38, "Reverse")
    End Sub
    Private Sub Output1Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button39.Click
        Output1_Work(39, "Reverse")
    End Sub
    Private Sub Output1Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button40.Click
        Output1_Work(40, "Reverse")
    End Sub
    Private Sub Output1Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button41.Click
        Output1_Work(41, "Reverse")
    End Sub
    Private Sub Output1Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button42.Click
        Output1_Work(42, "Reverse")
    End Sub
    Private Sub Output1Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button43.Click
        Output1_Work(43, "Reverse")
    End Sub
    Private Sub Output1Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button44.Click
        Output1_Work(44, "Reverse")
    End Sub
    Private Sub Output1Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button45.Click
        Output1_Work(45, "Reverse")
    End Sub
    Private Sub Output1Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button46.Click
        Output1_Work(46, "Reverse")
    End Sub
    Private Sub Output1Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button47.Click
        Output1_Work(47, "Reverse")
    End Sub
    Private Sub Output1Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button48.Click
        Output1_Work(48, "Reverse")
    End Sub
    Private Sub Output1Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button49.Click
        Output1_Work(49, "Reverse")
    End Sub
    Private Sub Output1Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button50.Click
        Output1_Work(50, "Reverse")
    End Sub
    Private Sub Output1Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button51.Click
        Output1_Work(51, "Reverse")
    End Sub
    Private Sub Output1Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button52.Click
        Output1_Work(52, "Reverse")
    End Sub
    Private Sub Output1Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button53.Click
        Output1_Work(53, "Reverse")
    End Sub
    Private Sub Output1Button54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button54.Click
        Output1_Work(54, "Reverse")
    End Sub
    Private Sub Output1Button55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button55.Click
        Output1_Work(55, "Reverse")
    End Sub
    Private Sub Output1Button56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button56.Click
        Output1_Work(56, "Reverse")
    End Sub
    Private Sub Output1Button57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button57.Click
        Output1_Work(57, "Reverse")
    End Sub
    Private Sub Output1Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button58.Click
        Output1_Work(58, "Reverse")
    End Sub
    Private Sub Output1Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button59.Click
        Output1_Work(59, "Reverse")
    End Sub
    Private Sub Output1Button60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button60.Click
        Output1_Work(60, "Reverse")
    End Sub
    Private Sub Output1Button61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button61.Click
        Output1_Work(61, "Reverse")
    End Sub
    Private Sub Output1Button62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button62.Click
        Output1_Work(62, "Reverse")
    End Sub
    ''' <summary>
    ''' 63 is the highest output index a button passes. It equals autoRunMax for model 14 in
    ''' OpenMode.
    ''' </summary>
    Private Sub Output1Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output1Button63.Click
        Output1_Work(63, "Reverse")
    End Sub

    'DIO()

    Private Sub DIO0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIO0.Click
        ' Each DIO button passes its own number, 0 to 15.
        DIO_Work(0, "Reverse")
    End Sub
    ''' <summary>
    ''' DIO handlers call DIO_Work in "Reverse" mode, following the same pattern as the output
    ''' buttons.
    ''' </summary>
    Private Sub DIO1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIO1.Click
        DIO_Work(1, "Reverse")
    End Sub
    Private Sub DIO2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIO2.Click
        DIO_Work(2, "Reverse")
    End Sub
    Private Sub DIO3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIO3.Click
        DIO_Work(3, "Reverse")
    End Sub
    Private Sub DIO4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIO4.Click
        DIO_Work(4, "Reverse")
    End Sub
    Private Sub DIO5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIO5.Click
        DIO_Work(5, "Reverse")
    End Sub

    Private Sub DIO6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIO6.Click
        DIO_Work(6, "Reverse")
    End Sub

    Private Sub DIO7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIO7.Click
        DIO_Work(7, "Reverse")
    End Sub
    Private Sub DIO8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIO8.Click
        DIO_Work(8, "Reverse")
    End Sub
    Private Sub DIO9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIO9.Click
        DIO_Work(9, "Reverse")
    End Sub
    Private Sub DIO10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIO10.Click
        DIO_Work(10, "Reverse")
    End Sub
    Private Sub DIO11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIO11.Click
        DIO_Work(11, "Reverse")
    End Sub
    Private Sub DIO12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIO12.Click
        DIO_Work(12, "Reverse")
    End Sub
    Private Sub DIO13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIO13.Click
        DIO_Work(13, "Reverse")
    End Sub
    Private Sub DIO14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIO14.Click
        DIO_Work(14, "Reverse")
    End Sub
    Private Sub DIO15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIO15.Click
        ' 15 is the highest index passed to DIO_Work, so the DIO buttons cover 16 positions.
        DIO_Work(15, "Reverse")
    End Sub

    ''' <summary>
    ''' Configures the panel for the model just opened. Per model it sets the port offset
    ''' (TBmobile), the last output re-read after opening (CheckLoopMax), the last output used by
    ''' the automatic run (autoRunMax) and the window height. The width always stays 635.
    ''' </summary>
    Sub OpenMode(ByVal DevType)
        ' DevType here is the model number run_Click computed, not the raw list index. For
        ' example, list index 12 arrives as 13.
        Select Case DevType
            Case 1   'USB-Temp20
                ' Across the models, TBmobile takes the values 0, 1, 2 or 3. Cases that set
                ' nothing leave the previous value in place.
                TBmobile = 2
                CheckLoopMax = 15
                autoRunMax = 15
                If USBRadioButton.Checked Then
                    initial.Visible = True
                End If
                ' Only the height differs between models, so the form grows just enough to show
                ' that model's controls.
                Me.Size = New System.Drawing.Size(635, 420)
                AutoCheckBox.Enabled = True
            ' This case and model 4 never set CheckLoopMax, so the read-back loop below uses the
            ' value left by the previous model.
            Case 2    'USB-Temp24/24B
                TBmobile = 3
                ' Of the listed cases, only models 2 and 4 start Timer_AD here. The close branch
                ' of run_Click stops it again.
                Timer_AD.Enabled = True
                autoRunMax = 7
                Me.Size = New System.Drawing.Size(635, 530)
                ' Model 2 hides initial explicitly. Model 4 leaves it untouched, but after any
                ' close it is already hidden, because the close branch sets it False.
                initial.Visible = False
                AutoCheckBox.Enabled = True
            Case 3   'USB-Temp40
                TBmobile = 2
                CheckLoopMax = 31
                autoRunMax = 15
                If USBRadioButton.Checked Then
                    initial.Visible = True
                End If
                Me.Size = New System.Drawing.Size(635, 420)
                AutoCheckBox.Enabled = True
            Case 4     'USB-Temp44
                TBmobile = 3
                autoRunMax = 7
                Timer_AD.Enabled = True
                Me.Size = New System.Drawing.Size(635, 530)
                AutoCheckBox.Enabled = True
            ' Visual Basic Select Case does not fall through, so model 5 runs nothing here.
            ' TBmobile, CheckLoopMax and autoRunMax keep whatever an earlier open left in them.
            Case 5    'USB-201
            Case 6    'USB/1201FS-8
                ' Model 6 is the only case that sets TBmobile to 1 and is one of two that set
                ' TBIOChannel. Other models keep the TBIOChannel left by an earlier open.
                TBmobile = 1
                CheckLoopMax = 7
                autoRunMax = 7
                TBIOChannel = 2
                ' DIOSet stays disabled while this model is open. The close branch of run_Click
                ' enables it again.
                DIOSet.Enabled = False
                If USBRadioButton.Checked Then
                    initial.Visible = True
                End If
                Me.Size = New System.Drawing.Size(635, 520)

                AutoCheckBox.Enabled = True
                ' Among the listed models, only model 6 enables DIOAutoCheckBox. Closing unchecks
                ' it and disables it again.
                DIOAutoCheckBox.Enabled = True
            Case 7   '2408/2408 mini (RelayControlDevice)
                TBmobile = 2
                CheckLoopMax = 3
                autoRunMax = 3
                If USBRadioButton.Checked Then
                    initial.Visible = True
                End If
                Me.Size = New System.Drawing.Size(635, 425)
                AutoCheckBox.Enabled = True
            ' Model 8 also falls into an empty case and keeps the values from an earlier open.
            Case 8   'USB-241
            Case 9   'USB-2416 (DA)
                TBmobile = 2
                CheckLoopMax = 31
                ' Model 9 re-reads 32 outputs on open (0 to 31) but uses only 0 to 7 for the
                ' automatic run. The two limits are set independently.
                autoRunMax = 7
                If USBRadioButton.Checked Then
                    initial.Visible = True
                End If
                Me.Size = New System.Drawing.Size(635, 350)
                AutoCheckBox.Enabled = True
            Case 10   'USB-2416 (DI)
                TBmobile = 2
                CheckLoopMax = 15
                ' Models 10 and 12 set autoRunMax to -1, while models 13 and 14 set CheckLoopMax
                ' to -1. A model can therefore have one limit empty and the other not.
                autoRunMax = -1
                Me.Size = New System.Drawing.Size(635, 350)
                AutoCheckBox.Enabled = True
            Case 11   'USB-2416(DO)
                TBmobile = 2
                CheckLoopMax = 15
                autoRunMax = 15
                If USBRadioButton.Checked Then
                    initial.Visible = True
                End If
                Me.Size = New System.Drawing.Size(635, 350)
                AutoCheckBox.Enabled = True
            Case 12   'SSR48
                TBmobile = 0
                CheckLoopMax = 31
                autoRunMax = -1
                Me.Size = New System.Drawing.Size(635, 375)
                ' Model 12 is the only listed case that disables AutoCheckBox. Automatic running
                ' cannot be ticked while it is open.
                AutoCheckBox.Enabled = False
            Case 13   'SSR24
                TBmobile = 0
                ' -1 makes the read-back loop at the end of this method skip entirely.
                CheckLoopMax = -1
                ' SSR24 re-reads nothing on open, yet still allows 32 outputs (0 to 31) for the
                ' automatic run.
                autoRunMax = 31
                If USBRadioButton.Checked Then
                    initial.Visible = True
                End If
                Me.Size = New System.Drawing.Size(635, 375)

                AutoCheckBox.Enabled = True
            Case 14     'USB-2008
                TBmobile = 0
                CheckLoopMax = -1
                ' 63 matches the 64 output buttons, Output1Button0 to Output1Button63. This is the
                ' widest model in the list.
                autoRunMax = 63
                TBIOChannel = 8
                ' 725 is the tallest height set here, which leaves room for all 64 output buttons.
                Me.Size = New System.Drawing.Size(635, 725)
                AutoCheckBox.Enabled = True
                IndustryGroupBox.Enabled = False
                DIOSet.Enabled = False
                ' autoRun is reset to 0 only for this model. Form1_Load starts it at -1, and other
                ' models leave it alone.
                autoRun = 0
                ' The group box follows the form's Enabled state rather than a fixed value.
                DIOGroupBox.Visible = Me.Enabled
            ' DeviceType has no list entry that gives 16 directly. run_Click only reaches this
            ' case by remapping 15 to 16.
            Case 16     'USB-Temp20(Temp1)
                TBmobile = 2
                CheckLoopMax = 3
                autoRunMax = 3
                ' OutputGroupBox1 is resized only for this model. No other case sets its size
                ' back.
                OutputGroupBox1.Width = 150
                OutputGroupBox1.Height = 55
                AutoCheckBox.Enabled = True
                Me.Size = New System.Drawing.Size(635, 425)
            ' An unknown model number changes nothing above. The steps after End Select still run,
            ' so the caption flips and outputs 0 to the old CheckLoopMax are re-read.
            Case Else
        End Select
        ' From here on, run_Click treats the device as open.
        run.Text = "close"
        ' Timer_P starts only once a device is open. The close branch of run_Click stops it.
        Timer_P.Enabled = True

        Dim Current As Integer
        ' Reads back outputs 0 through CheckLoopMax so the display matches the hardware after
        ' opening. With CheckLoopMax = -1 (models 13 and 14) the loop runs zero times.
        For Current = 0 To CheckLoopMax
            ' Each index gets a "CorrectType" pass, the same mode string LabKit_LED_Work uses to
            ' re-read hardware instead of toggling.
            Output1_Work(Current, "CorrectType")
        Next Current
        ' run_Click has already disabled DeviceType before calling here. Setting it again keeps
        ' the list locked whenever OpenMode runs.
        DeviceType.Enabled = False
    End Sub
    Private Sub run_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles run.Click

        ' The caption of the run button is the open/closed state. "run" opens, "close" closes, and
        ' any other caption ends the program.
        If run.Text = "run" Then
            ' With nothing chosen, Label1 turns red as a cue, and no device is opened and no state
            ' changes.
            If DeviceType.SelectedIndex = -1 Then
                Label1.ForeColor = Color.Red
            Else
                Label1.ForeColor = Color.Black
                ' SelectedIndex starts at 0, so adding 1 turns a list position into the model
                ' number used by the open call and by OpenMode.
                DevType = DeviceType.SelectedIndex + 1
                ' The list skips model 15, so the entry at index 14 opens model 16. For example,
                ' index 14 gives 14 + 1 = 15, which is bumped to 16.
                If DevType = 15 Then
                    DevType = DevType + 1
                End If
                If USBRadioButton.Checked Then
                    hDevice = hid_OpenDevice(DevType, DeviceID.Value)
                Else
                    ' The COM path also passes the port number chosen in COMNumericUpDown. The USB
                    ' path needs only the type and ID.
                    hDevice = com_OpenDevice(DevType, DeviceID.Value, COMNumericUpDown.Value)
                End If
                ' A handle of -1 means the open failed. It is the same value Form1_Load stores
                ' before any device is opened.
                If hDevice = -1 Then
                    ' Str puts a leading space before a positive number, so the message reads with
                    ' a gap before each value.
                    MsgBox("ckeck your Device Type : " & Str(DevType) & " or Device ID" & Str(DeviceID.Value))
                Else
                    If AutoCheckBox.Checked Then
                        ' Timer_R starts only if automatic running was already ticked. Timer_DI
                        ' always starts.
                        Timer_R.Enabled = True
                    End If

                    Timer_DI.Enabled = True
                    ' Locking the interface choice keeps USBRadioButton fixed while open. That is
                    ' what lets the close branch pick the same hid_ or com_ family that opened the
                    ' handle.
                    interfaceGroupBox.Enabled = False
                    DeviceType.Enabled = False
                    DeviceID.Enabled = False
                    ' OpenMode runs last, after the selection controls are locked. It is also what
                    ' switches the caption to "close", so a failed open leaves the caption as
                    ' "run".
                    OpenMode(DevType)
                End If
            End If
        ElseIf run.Text = "close" Then
            ' The caption changes before AutoCheckBox is unchecked below. The CheckedChanged
            ' handler fired by that uncheck therefore takes its not-running branch.
            run.Text = "run"
            interfaceGroupBox.Enabled = True
            DeviceType.Enabled = True
            DeviceID.Enabled = True
            DIOSet.Enabled = True
            IndustryGroupBox.Enabled = True
            Timer_P.Enabled = False
            If USBRadioButton.Checked Then
                ' hDevice is passed to close but not reset to -1 afterwards. It keeps the closed
                ' handle until the next open overwrites it.
                hid_CloseDevice(hDevice)
            Else
                com_CloseDevice(hDevice)
            End If
            initial.Visible = False
            Timer_P.Enabled = False
            Timer_R.Enabled = False
            ' Every timer started during open or by AutoCheckBox is stopped here, so no tick
            ' reaches a closed handle from these timers.
            Timer_AD.Enabled = False
            Timer_DI.Enabled = False
            ' 635 x 275 is the closed-state size, the same one Form1_Load sets.
            Me.Size = New System.Drawing.Size(635, 275)
            AutoCheckBox.Checked = False
            DIOAutoCheckBox.Checked = False
            ' The boxes are disabled after being unchecked, so they stay off until OpenMode
            ' enables them for the next model.
            AutoCheckBox.Enabled = False
            DIOAutoCheckBox.Enabled = False
        Else
            End
        End If
    End Sub

    ''' <summary>
    ''' Calls the Sleep overload that takes a number, with 1000. Form1_Load calls this before it
    ''' sets any defaults.
    ''' </summary>
    Public Sub Sleep()
        ' The overload taking an argument does the actual waiting. This one only supplies 1000.
        Sleep(1000)
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The wait happens before any control is set up, so the form's defaults are applied only
        ' after Sleep returns.
        Sleep()
        ' autoRun starts at -1. Only OpenMode's model 14 case sets it, to 0.
        autoRun = -1
        ' -1 marks that no device is open yet.
        hDevice = -1
        Mode = True
        ' Index 12 opens model 13 via the +1 in run_Click.
        DeviceType.SelectedIndex = 12
        ' Each JP selection list starts on its first entry.
        JP2Type.SelectedIndex = 0
        JP3Type.SelectedIndex = 0  '為　normal 
        JP4Type.SelectedIndex = 0     '為　normal 
        JP5Type.SelectedIndex = 0
        ' The form opens at the small closed-state size. OpenMode enlarges it once a device is
        ' open.
        Me.Size = New System.Drawing.Size(635, 275)

    End Sub

    Private Sub AutoCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoCheckBox.CheckedChanged
        ' Automatic running can only be switched on while a device is open.
        If run.Text = "close" Then
            ' Ticking the box while a device is open starts Timer_R at the interval last set by
            ' SpeedTrackBar_Scroll, and unlocks the speed control.
            If AutoCheckBox.Checked Then
                SpeedTrackBar.Enabled = True
                Timer_R.Enabled = True
            Else
                ' Unticking locks the speed control and stops Timer_R, but leaves the outputs as
                ' they stand.
                SpeedTrackBar.Enabled = False
                Timer_R.Enabled = False
            End If
        Else
            ' Setting Checked here can raise CheckedChanged once more. That second call finds
            ' Checked already False, so nothing changes and the chain stops.
            AutoCheckBox.Checked = False
        End If
    End Sub

    Private Sub SpeedTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedTrackBar.Scroll
        ' The label shows the raw track bar value with "mS" appended, the same number used as the
        ' interval below.
        Label4.Text = SpeedTrackBar.Value & "mS"
        ' A Windows Forms Timer rejects an Interval below 1, so the track bar minimum has to stay
        ' at 1 or more. A value of 250 shows "250mS" and fires Timer_R every 250 ms.
        Timer_R.Interval = SpeedTrackBar.Value
    End Sub
End Class
