Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Flips or syncs one of 64 output bits. changebit picks the bit. changebit \ 8 gives the port
    ''' (P0 to P7) and changebit Mod 8 gives the bit inside that port's byte. The button is
    ''' Output1Button with the same number as changebit. "Reverse" toggles the bit and writes the
    ''' whole port byte. "CorrectType" reads the port and makes the button and byte agree with the
    ''' card. Any other WorkType does nothing, as does a changebit outside 0 to 63: no button, no
    ''' byte and no device call is touched.
    ''' </summary>
    Public Function Output1_Work(ByVal changebit As Integer, ByVal WorkType As String)
        ' lResult is a shared field, so it is set before the handle check. An early return then
        ' leaves it at 1 from this call, not at whatever an earlier call left there.
        lResult = 1
        ' A handle of -1 means there is no open device. The function returns 0 before any button
        ' or port byte changes, so the screen does not show a state that was never sent.
        If hDevice = -1 Then Return 0
        ' Starts at 1. Only the read path overwrites it, with the masked bit read from the card:
        ' either 0 or the bit's weight.
        Dim tempresult As Integer = 1

        ' All 64 cases repeat the same two blocks. Only the button, the port byte and the channel
        ' expression differ. An edit to one case has to be copied to every case, or ports start to
        ' behave differently.
        Select Case changebit
            ' Bit 0 of P0, mask 2^0 = 1. Toggle example: P0 = 6 has bit 0 clear, so it becomes 7
            ' and 7 is written.
            Case 0
                ' Toggle path. The byte and colour change first, so the write sends the new byte.
                ' If the write reports failure, both are put back.
                If WorkType = "Reverse" Then
                    ' The mask is 2 raised to the bit number, here 1. Math.Pow returns a Double,
                    ' and And turns it into an integer mask. A zero result means the bit is
                    ' currently clear.
                    If (P0 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        ' Red is the colour this method gives a bit that it treats as set. The
                        ' undo block below and the sync path both compare against Color.Red
                        ' itself, so the button must hold exactly this value for those tests to
                        ' see the bit as set.
                        Output1Button0.BackColor = Color.Red
                        ' Adding the mask sets exactly one bit only because the test above proved
                        ' that bit clear. Adding to a bit that is already set carries into the
                        ' next bit: 1 + 1 = 2 moves bit 0 into bit 1.
                        P0 = P0 + Math.Pow(2, changebit Mod 8)
                    Else
                        ' White is the cleared colour. The undo block tests only for White, so a
                        ' button left in any third colour would be handled there as if its bit had
                        ' just been set.
                        Output1Button0.BackColor = Color.White
                        ' Subtracting is safe only while the bit is set. Subtracting from a clear
                        ' bit borrows from the higher bits. Red means set and White means clear,
                        ' and the undo below relies on that pairing.
                        P0 = P0 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' Sends the full byte, not a single bit, so every other bit in P0 must already
                    ' match the card. The channel is (0 + TBmobile) Mod 4: TBmobile = 2 gives
                    ' channel 2 and TBmobile = 5 gives channel 1. The radio button only picks the
                    ' call family. The same handle, channel and byte go to either family.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (0 + TBmobile) Mod 4, P0) Else lResult = com_SetDigitalByte(hDevice, (0 + TBmobile) Mod 4, P0)
                    ' A zero result is treated as a failed write. The bit is then flipped back so
                    ' P0 keeps matching what the card holds.
                    If lResult = 0 Then
                        ' The colour records which way the flip went. White now means the bit was
                        ' just cleared, so it is set again. Any other colour means it was just
                        ' set, so it is cleared. For this reason the colour must be exactly Red or
                        ' White at this point.
                        If Output1Button0.BackColor = Color.White Then
                            ' This undoes a clear that the card did not accept. Example: P0 was 7,
                            ' the toggle made it 6 and the write returned 0, so the button goes
                            ' back to Red here.
                            Output1Button0.BackColor = Color.Red
                            ' Adding 1 is exact here because the clear just before removed this
                            ' very bit, so it is known to be 0 and nothing carries: 6 becomes 7
                            ' again.
                            P0 = P0 + Math.Pow(2, changebit Mod 8)
                        Else
                            ' This undoes a set that the card did not accept. Example: P0 was 6,
                            ' the toggle made it 7 and the write returned 0, so the button returns
                            ' to White.
                            Output1Button0.BackColor = Color.White
                            ' P0 drops from 7 back to 6, its value before this call. The next
                            ' toggle of any bit on this port then starts from the last byte that
                            ' was sent with success.
                            P0 = P0 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    ' Sync path. It reads the port byte into inData from the same channel
                    ' expression the toggle path writes to, so a bit reads back from the place it
                    ' was sent.
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (0 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (0 + TBmobile) Mod 4, inData)
                    ' The button and byte are changed only when the read call returned nonzero. On
                    ' zero they keep their current state.
                    If lResult <> 0 Then
                        ' Example: inData = 37 gives 37 And 1 = 1, so the bit reads as set. inData
                        ' = 36 gives 0, so it reads as clear.
                        tempresult = inData And (Math.Pow(2, changebit Mod 8))
                        ' Each branch changes the byte only when the colour disagrees with the
                        ' card. Running the sync twice changes nothing the second time, and the
                        ' add or subtract never lands on a bit that is already in that state.
                        If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                            ' Only a White button moves to Red. A Red button already agrees with
                            ' the card for this bit, so neither its colour nor P0 changes, and a
                            ' repeated sync has no further effect.
                            If Output1Button0.BackColor = Color.White Then
                                Output1Button0.BackColor = Color.Red
                                ' The add counts on White meaning the bit is clear in P0. Example:
                                ' P0 = 4, inData = 5 and the button is White, so P0 becomes 5 and
                                ' now matches the card in bit 0.
                                P0 = P0 + Math.Pow(2, changebit Mod 8)
                            End If
                        Else
                            ' Only a Red button is cleared here. A button of any other colour
                            ' keeps its byte bit unchanged.
                            If Output1Button0.BackColor = Color.Red Then
                                ' The card reports bit 0 clear while the button shows it set, so
                                ' the screen follows the card rather than the other way round.
                                ' Nothing is written to the device on this path.
                                Output1Button0.BackColor = Color.White
                                ' Example: P0 = 5 and inData = 4 give P0 = 4. Only bit 0 is
                                ' brought in line. If inData also differed from P0 in bit 3, that
                                ' bit would change only on its own sync call.
                                P0 = P0 - Math.Pow(2, changebit Mod 8)
                            End If
                        End If
                    End If

                End If

            ' Bit 1 of P0, mask 2^1 = 2, on the same channel as bits 0 to 7. Toggle example: P0 =
            ' 5 has the bit clear, so it becomes 7 and 7 is written.
            Case 1
                ' WorkType is matched by exact string comparison, so the text must equal "Reverse"
                ' or "CorrectType" character for character. Under Option Compare Binary a change
                ' of letter case falls through both branches and the case does nothing.
                If WorkType = "Reverse" Then
                    ' Bit 1 test with mask 2: P0 = 5 gives 5 And 2 = 0, so the set branch runs. P0
                    ' = 7 gives 7 And 2 = 2, so the clear branch runs instead.
                    If (P0 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button1.BackColor = Color.Red
                        P0 = P0 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button1.BackColor = Color.White
                        ' Clear example for bit 1: P0 = 7 drops to 5 and the button turns White
                        ' before 5 is sent, so the screen already shows the intended new state
                        ' while the call runs.
                        P0 = P0 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' This is the same channel as case 0, because the bit number does not enter
                    ' the channel expression. TBmobile = 1 gives (0 + 1) Mod 4 = 1 for every bit
                    ' of P0.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (0 + TBmobile) Mod 4, P0) Else lResult = com_SetDigitalByte(hDevice, (0 + TBmobile) Mod 4, P0)
                    ' On a zero result the bit 1 change is reversed, guided by the colour. A P0
                    ' meant to go from 5 to 7 returns to 5, and one meant to go from 7 to 5
                    ' returns to 7.
                    If lResult = 0 Then
                        If Output1Button1.BackColor = Color.White Then
                            Output1Button1.BackColor = Color.Red
                            P0 = P0 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button1.BackColor = Color.White
                            P0 = P0 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (0 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (0 + TBmobile) Mod 4, inData)
                    ' Exit Select leaves the whole Select at once, with the same effect as the
                    ' nested If lResult <> 0 block in case 0. After a failed read neither the
                    ' button nor P0 changes, and lResult stays 0 for the return.
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 6 gives 6 And 2 = 2, which is nonzero, so a White
                    ' button turns Red and 2 is added to P0. inData = 5 gives 0.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' White here means P0 is taken to have bit 1 clear, so adding 2 sets it.
                        ' Example: P0 = 4 with inData = 6 becomes 6 and the button turns Red.
                        If Output1Button1.BackColor = Color.White Then
                            Output1Button1.BackColor = Color.Red
                            P0 = P0 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 5, P0 = 7 and the button is Red. Bit 1 is clear on the
                        ' card, so P0 becomes 5 and the button turns White.
                        If Output1Button1.BackColor = Color.Red Then
                            Output1Button1.BackColor = Color.White
                            P0 = P0 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 2 of P0, mask 4. Toggle example: P0 = 3 has the bit clear, so it becomes 7. If
            ' that write returns 0, P0 goes back to 3.
            Case 2
                If WorkType = "Reverse" Then
                    ' Bit 2 test with mask 4: P0 = 3 gives 3 And 4 = 0 and goes to the set branch.
                    ' P0 = 12 gives 4 and goes to the clear branch.
                    If (P0 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button2.BackColor = Color.Red
                        P0 = P0 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button2.BackColor = Color.White
                        ' Clear example for bit 2: P0 = 12 becomes 8, the button turns White, and
                        ' 8 is the byte the write sends.
                        P0 = P0 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 3 gives (0 + 3) Mod 4 = 3. The whole P0 byte goes there, so bits
                    ' 0, 1 and 3 to 7 are sent again together with the changed bit 2.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (0 + TBmobile) Mod 4, P0) Else lResult = com_SetDigitalByte(hDevice, (0 + TBmobile) Mod 4, P0)
                    ' On a zero result the set path takes 7 back to 3 and the clear path takes 8
                    ' back to 12. The colour goes back with the byte.
                    If lResult = 0 Then
                        If Output1Button2.BackColor = Color.White Then
                            Output1Button2.BackColor = Color.Red
                            P0 = P0 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button2.BackColor = Color.White
                            P0 = P0 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (0 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (0 + TBmobile) Mod 4, inData)
                    ' A zero read ends the case here. The function then returns lResult, which is
                    ' 0, because 0 does not compare equal to True.
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 12 gives 12 And 4 = 4, so the bit is set. inData = 8
                    ' gives 0, so a Red button turns White and 4 is taken off P0.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' The button is White and the card bit is set. P0 = 8 with inData = 12
                        ' becomes 12 and the button turns Red.
                        If Output1Button2.BackColor = Color.White Then
                            Output1Button2.BackColor = Color.Red
                            P0 = P0 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' The card bit is clear and the button is Red. P0 = 12 with inData = 8
                        ' becomes 8, so 4 is taken off and the button turns White.
                        If Output1Button2.BackColor = Color.Red Then
                            Output1Button2.BackColor = Color.White
                            P0 = P0 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 3 of P0, mask 8. Toggle example: P0 = 7 becomes 15.
            Case 3
                If WorkType = "Reverse" Then
                    ' Bit 3 test with mask 8: P0 = 7 gives 7 And 8 = 0, so the set branch runs. P0
                    ' = 15 gives 8, so the clear branch runs.
                    If (P0 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button3.BackColor = Color.Red
                        P0 = P0 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button3.BackColor = Color.White
                        ' Clear example for bit 3: P0 = 15 drops to 7 and the button turns White
                        ' before 7 is written.
                        P0 = P0 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' The byte sent carries all eight outputs of this port. Any bit of P0 that no
                    ' longer matches the card goes out along with the toggled bit, so every case
                    ' has to keep P0 exact through its own toggles and syncs.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (0 + TBmobile) Mod 4, P0) Else lResult = com_SetDigitalByte(hDevice, (0 + TBmobile) Mod 4, P0)
                    ' Undo on a zero result: the set path takes 15 back to 7, and the clear path
                    ' takes 7 back to 15.
                    If lResult = 0 Then
                        If Output1Button3.BackColor = Color.White Then
                            Output1Button3.BackColor = Color.Red
                            P0 = P0 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button3.BackColor = Color.White
                            P0 = P0 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (0 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (0 + TBmobile) Mod 4, inData)
                    ' Exit Select also skips the tempresult assignment, so after a failed read
                    ' tempresult keeps its starting value of 1. The return still hands back
                    ' lResult, which is 0.
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 9 gives 9 And 8 = 8, so the bit is set. A button that
                    ' is already Red stays Red and P0 is left alone.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 9, P0 = 1 and the button is White. P0 becomes 9 and
                        ' the button turns Red.
                        If Output1Button3.BackColor = Color.White Then
                            Output1Button3.BackColor = Color.Red
                            P0 = P0 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 6 gives 6 And 8 = 0. With the button Red, P0 = 15
                        ' becomes 7 and the button turns White.
                        If Output1Button3.BackColor = Color.Red Then
                            Output1Button3.BackColor = Color.White
                            P0 = P0 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 4 of P0, mask 16. Toggle example: P0 = 15 becomes 31 and 31 is written.
            Case 4
                If WorkType = "Reverse" Then
                    ' Bit 4 test with mask 16: 15 And 16 = 0 sends P0 = 15 to the set branch. 31
                    ' And 16 = 16 sends P0 = 31 to the clear branch.
                    If (P0 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button4.BackColor = Color.Red
                        P0 = P0 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button4.BackColor = Color.White
                        ' Clear example for bit 4: P0 = 31 becomes 15, and 15 is what the write
                        ' sends.
                        P0 = P0 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 4 gives (0 + 4) Mod 4 = 0, the same channel as TBmobile = 0.
                    ' TBmobile values four apart therefore send P0 to the same place.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (0 + TBmobile) Mod 4, P0) Else lResult = com_SetDigitalByte(hDevice, (0 + TBmobile) Mod 4, P0)
                    ' After a refused write, P0 goes from 31 back to 15 on the set path, or from
                    ' 15 back to 31 on the clear path.
                    If lResult = 0 Then
                        If Output1Button4.BackColor = Color.White Then
                            Output1Button4.BackColor = Color.Red
                            P0 = P0 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button4.BackColor = Color.White
                            P0 = P0 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (0 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (0 + TBmobile) Mod 4, inData)
                    ' One zero check covers both call families, because the hid and the com read
                    ' calls both leave their result in lResult.
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 48 gives 16, so the bit is set. inData = 32 gives 0.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 48, P0 = 32 and the button is White. P0 becomes 48 and
                        ' the button turns Red.
                        If Output1Button4.BackColor = Color.White Then
                            Output1Button4.BackColor = Color.Red
                            P0 = P0 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 32 gives 32 And 16 = 0. With the button Red, P0 = 48
                        ' becomes 32.
                        If Output1Button4.BackColor = Color.Red Then
                            Output1Button4.BackColor = Color.White
                            P0 = P0 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 5 of P0, mask 32. Toggle example: P0 = 16 becomes 48.
            Case 5
                If WorkType = "Reverse" Then
                    ' Bit 5 test with mask 32: 16 And 32 = 0, so P0 = 16 is set to 48. 48 And 32 =
                    ' 32, so P0 = 48 is cleared to 16.
                    If (P0 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button5.BackColor = Color.Red
                        P0 = P0 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button5.BackColor = Color.White
                        ' Clear example for bit 5: P0 = 48 becomes 16 and the button turns White
                        ' before the byte is sent.
                        P0 = P0 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 6 gives (0 + 6) Mod 4 = 2, so P0 lands on the same channel that
                    ' TBmobile = 2 gives.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (0 + TBmobile) Mod 4, P0) Else lResult = com_SetDigitalByte(hDevice, (0 + TBmobile) Mod 4, P0)
                    ' Undo example: a set from 16 to 48 that returns 0 puts P0 back to 16 and the
                    ' button back to White.
                    If lResult = 0 Then
                        If Output1Button5.BackColor = Color.White Then
                            Output1Button5.BackColor = Color.Red
                            P0 = P0 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button5.BackColor = Color.White
                            P0 = P0 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (0 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (0 + TBmobile) Mod 4, inData)
                    ' A failed read is not retried. The button keeps whatever colour it had until
                    ' the next sync call for this bit.
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 96 gives 96 And 32 = 32, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 96, P0 = 64 and the button is White. P0 becomes 96 and
                        ' the button turns Red.
                        If Output1Button5.BackColor = Color.White Then
                            Output1Button5.BackColor = Color.Red
                            P0 = P0 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 64 gives 64 And 32 = 0. P0 = 96 with a Red button
                        ' becomes 64.
                        If Output1Button5.BackColor = Color.Red Then
                            Output1Button5.BackColor = Color.White
                            P0 = P0 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 6 of P0, mask 64. Toggle example: P0 = 1 becomes 65.
            Case 6
                If WorkType = "Reverse" Then
                    ' Bit 6 test with mask 64: 1 And 64 = 0 leads to the set branch. 65 And 64 =
                    ' 64 leads to the clear branch.
                    If (P0 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button6.BackColor = Color.Red
                        P0 = P0 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button6.BackColor = Color.White
                        ' Clear example for bit 6: P0 = 65 becomes 1 and the button turns White,
                        ' and 1 is written.
                        P0 = P0 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 5 gives (0 + 5) Mod 4 = 1, the same channel that bits 0 to 7 of
                    ' P0 all use for that TBmobile.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (0 + TBmobile) Mod 4, P0) Else lResult = com_SetDigitalByte(hDevice, (0 + TBmobile) Mod 4, P0)
                    ' Undo of this toggle: 65 returns to 1 if the set was refused, or 1 returns to
                    ' 65 if the clear was refused.
                    If lResult = 0 Then
                        If Output1Button6.BackColor = Color.White Then
                            Output1Button6.BackColor = Color.Red
                            P0 = P0 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button6.BackColor = Color.White
                            P0 = P0 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (0 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (0 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 200 = 128 + 64 + 8 gives 64, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 200, P0 = 136 and the button is White. 200 And 64 =
                        ' 64, so P0 becomes 200.
                        If Output1Button6.BackColor = Color.White Then
                            Output1Button6.BackColor = Color.Red
                            P0 = P0 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 136 gives 136 And 64 = 0, so a Red button turns White
                        ' and P0 = 200 becomes 136.
                        If Output1Button6.BackColor = Color.Red Then
                            Output1Button6.BackColor = Color.White
                            P0 = P0 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 7 of P0, mask 128, the top bit of the byte. Toggle example: P0 = 127 becomes
            ' 255, the highest value a port byte reaches while buttons and bytes agree.
            Case 7
                If WorkType = "Reverse" Then
                    ' Bit 7 test with mask 128: 127 And 128 = 0 leads to the set branch. 255 And
                    ' 128 = 128 leads to the clear branch.
                    If (P0 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button7.BackColor = Color.Red
                        P0 = P0 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button7.BackColor = Color.White
                        ' Clear example for bit 7: P0 = 255 becomes 127 and the button turns
                        ' White.
                        P0 = P0 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' This is the last bit written through P0's channel expression. From case 8 on
                    ' the byte is P1, and its channel expression starts from 1 instead of 0.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (0 + TBmobile) Mod 4, P0) Else lResult = com_SetDigitalByte(hDevice, (0 + TBmobile) Mod 4, P0)
                    ' A refused write here returns 255 to 127 or 127 to 255, depending on which
                    ' branch ran above.
                    If lResult = 0 Then
                        If Output1Button7.BackColor = Color.White Then
                            Output1Button7.BackColor = Color.Red
                            P0 = P0 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button7.BackColor = Color.White
                            P0 = P0 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (0 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (0 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 128 gives 128, so the bit is set. inData = 127 gives
                    ' 0.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 128, P0 = 0 and the button is White. P0 becomes 128.
                        If Output1Button7.BackColor = Color.White Then
                            Output1Button7.BackColor = Color.Red
                            P0 = P0 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 127 and the button is Red. P0 = 255 becomes 127 and
                        ' the button turns White.
                        If Output1Button7.BackColor = Color.Red Then
                            Output1Button7.BackColor = Color.White
                            P0 = P0 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' First bit of P1, the second port. changebit 8 Mod 8 = 0, so the mask is 1. Toggle
            ' example: P1 = 254 becomes 255.
            Case 8
                If WorkType = "Reverse" Then
                    ' P1 is tested now, not P0. The mask is still 1 because the bit number inside
                    ' the byte starts again at 0.
                    If (P1 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button8.BackColor = Color.Red
                        P1 = P1 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button8.BackColor = Color.White
                        ' Clear example: P1 = 255 becomes 254 and Output1Button8 turns White.
                        P1 = P1 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' P1 goes to channel (1 + TBmobile) Mod 4: TBmobile = 0 gives 1 and TBmobile =
                    ' 3 gives 0. A zero result below restores P1 to its value before the toggle.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (1 + TBmobile) Mod 4, P1) Else lResult = com_SetDigitalByte(hDevice, (1 + TBmobile) Mod 4, P1)
                    ' The undo touches only P1 and Output1Button8. P0 and the other port bytes
                    ' keep the values they had before this call.
                    If lResult = 0 Then
                        If Output1Button8.BackColor = Color.White Then
                            Output1Button8.BackColor = Color.Red
                            P1 = P1 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button8.BackColor = Color.White
                            P1 = P1 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (1 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (1 + TBmobile) Mod 4, inData)
                    ' The read goes to the same channel as the write above, (1 + TBmobile) Mod 4,
                    ' so P1 is compared with what that channel reports.
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 3 gives 3 And 1 = 1, so Output1Button8 shows Red.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 3, P1 = 2 and the button is White. P1 becomes 3 and
                        ' the button turns Red.
                        If Output1Button8.BackColor = Color.White Then
                            Output1Button8.BackColor = Color.Red
                            P1 = P1 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 2 gives 2 And 1 = 0. With the button Red, P1 = 3
                        ' becomes 2.
                        If Output1Button8.BackColor = Color.Red Then
                            Output1Button8.BackColor = Color.White
                            P1 = P1 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 1 of P1, mask 2. Toggle example: P1 = 0 becomes 2.
            Case 9
                If WorkType = "Reverse" Then
                    ' Bit 1 test on P1 with mask 2: 0 And 2 = 0 leads to the set branch. 2 And 2 =
                    ' 2 leads to the clear branch.
                    If (P1 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button9.BackColor = Color.Red
                        P1 = P1 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button9.BackColor = Color.White
                        ' Clear example: P1 = 2 becomes 0. A byte of 0 is sent like any other
                        ' value.
                        P1 = P1 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 2 gives (1 + 2) Mod 4 = 3 as the channel for P1.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (1 + TBmobile) Mod 4, P1) Else lResult = com_SetDigitalByte(hDevice, (1 + TBmobile) Mod 4, P1)
                    ' On a zero result 2 goes back to 0, or 0 goes back to 2, and the colour
                    ' follows the byte.
                    If lResult = 0 Then
                        If Output1Button9.BackColor = Color.White Then
                            Output1Button9.BackColor = Color.Red
                            P1 = P1 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button9.BackColor = Color.White
                            P1 = P1 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (1 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (1 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 2 gives 2, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 2, P1 = 0 and the button is White. P1 becomes 2.
                        If Output1Button9.BackColor = Color.White Then
                            Output1Button9.BackColor = Color.Red
                            P1 = P1 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 1 gives 1 And 2 = 0. P1 = 3 with a Red button becomes
                        ' 1.
                        If Output1Button9.BackColor = Color.Red Then
                            Output1Button9.BackColor = Color.White
                            P1 = P1 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 2 of P1, mask 4. Toggle example: P1 = 1 becomes 5.
            Case 10
                If WorkType = "Reverse" Then
                    ' Bit 2 test on P1 with mask 4: 1 And 4 = 0, so P1 = 1 goes to the set branch
                    ' and becomes 5.
                    If (P1 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button10.BackColor = Color.Red
                        P1 = P1 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button10.BackColor = Color.White
                        ' Clear example: P1 = 5 becomes 1 and the button turns White.
                        P1 = P1 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 7 gives (1 + 7) Mod 4 = 0, so P1 is sent on channel 0 in that
                    ' setting.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (1 + TBmobile) Mod 4, P1) Else lResult = com_SetDigitalByte(hDevice, (1 + TBmobile) Mod 4, P1)
                    ' Undo restores 1 from 5 or 5 from 1, whichever way the toggle went.
                    If lResult = 0 Then
                        If Output1Button10.BackColor = Color.White Then
                            Output1Button10.BackColor = Color.Red
                            P1 = P1 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button10.BackColor = Color.White
                            P1 = P1 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (1 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (1 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 20 = 16 + 4 gives 4, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 20, P1 = 16 and the button is White. P1 becomes 20.
                        If Output1Button10.BackColor = Color.White Then
                            Output1Button10.BackColor = Color.Red
                            P1 = P1 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 16 gives 16 And 4 = 0. P1 = 20 with a Red button
                        ' becomes 16.
                        If Output1Button10.BackColor = Color.Red Then
                            Output1Button10.BackColor = Color.White
                            P1 = P1 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 3 of P1, mask 8. Toggle example with the bit set: P1 = 12 becomes 4, the button
            ' turns White and 4 is written.
            Case 11
                If WorkType = "Reverse" Then
                    ' Bit 3 test on P1 with mask 8: 12 And 8 = 8, so P1 = 12 goes to the clear
                    ' branch. 4 And 8 = 0 would go to the set branch.
                    If (P1 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button11.BackColor = Color.Red
                        ' Set example: P1 = 4 becomes 12 and the button has just turned Red.
                        P1 = P1 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button11.BackColor = Color.White
                        P1 = P1 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' With TBmobile = 0 this sends P1 to channel 1, the channel P1 gets when
                    ' nothing is added to its base of 1.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (1 + TBmobile) Mod 4, P1) Else lResult = com_SetDigitalByte(hDevice, (1 + TBmobile) Mod 4, P1)
                    ' A refused write puts P1 = 4 back to 12 with the button Red, or P1 = 12 back
                    ' to 4 with the button White.
                    If lResult = 0 Then
                        If Output1Button11.BackColor = Color.White Then
                            Output1Button11.BackColor = Color.Red
                            P1 = P1 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button11.BackColor = Color.White
                            P1 = P1 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (1 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (1 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 7 gives 7 And 8 = 0, so a Red button turns White and
                    ' 8 is taken off P1.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 8, P1 = 0 and the button is White. P1 becomes 8.
                        If Output1Button11.BackColor = Color.White Then
                            Output1Button11.BackColor = Color.Red
                            P1 = P1 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 7 with P1 = 15 and a Red button leaves P1 = 7, which
                        ' now matches the card in bit 3.
                        If Output1Button11.BackColor = Color.Red Then
                            Output1Button11.BackColor = Color.White
                            P1 = P1 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 4 of P1, mask 16. Toggle example: P1 = 15 becomes 31.
            Case 12
                If WorkType = "Reverse" Then
                    ' Bit 4 test on P1 with mask 16: 15 And 16 = 0 goes to the set branch. 31 And
                    ' 16 = 16 goes to the clear branch.
                    If (P1 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button12.BackColor = Color.Red
                        P1 = P1 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button12.BackColor = Color.White
                        ' Clear example: P1 = 31 becomes 15 and the button turns White.
                        P1 = P1 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 1 sends P1 to (1 + 1) Mod 4 = 2.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (1 + TBmobile) Mod 4, P1) Else lResult = com_SetDigitalByte(hDevice, (1 + TBmobile) Mod 4, P1)
                    ' Undo: 31 goes back to 15, or 15 goes back to 31.
                    If lResult = 0 Then
                        If Output1Button12.BackColor = Color.White Then
                            Output1Button12.BackColor = Color.Red
                            P1 = P1 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button12.BackColor = Color.White
                            P1 = P1 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (1 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (1 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 17 gives 16, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 17, P1 = 1 and the button is White. P1 becomes 17.
                        If Output1Button12.BackColor = Color.White Then
                            Output1Button12.BackColor = Color.Red
                            P1 = P1 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 1 gives 0 for mask 16. P1 = 17 with a Red button
                        ' becomes 1.
                        If Output1Button12.BackColor = Color.Red Then
                            Output1Button12.BackColor = Color.White
                            P1 = P1 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 5 of P1, mask 32. Toggle example: P1 = 64 becomes 96.
            Case 13
                If WorkType = "Reverse" Then
                    ' Bit 5 test on P1 with mask 32: 64 And 32 = 0, so P1 = 64 is set to 96.
                    If (P1 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button13.BackColor = Color.Red
                        P1 = P1 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button13.BackColor = Color.White
                        ' Clear example: P1 = 96 becomes 64 and the button turns White.
                        P1 = P1 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 4 gives (1 + 4) Mod 4 = 1, the same channel as TBmobile = 0.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (1 + TBmobile) Mod 4, P1) Else lResult = com_SetDigitalByte(hDevice, (1 + TBmobile) Mod 4, P1)
                    ' Undo: 96 goes back to 64, or 64 goes back to 96.
                    If lResult = 0 Then
                        If Output1Button13.BackColor = Color.White Then
                            Output1Button13.BackColor = Color.Red
                            P1 = P1 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button13.BackColor = Color.White
                            P1 = P1 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (1 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (1 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 33 gives 32, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 33, P1 = 1 and the button is White. P1 becomes 33.
                        If Output1Button13.BackColor = Color.White Then
                            Output1Button13.BackColor = Color.Red
                            P1 = P1 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 1 gives 0 for mask 32. P1 = 33 with a Red button
                        ' becomes 1.
                        If Output1Button13.BackColor = Color.Red Then
                            Output1Button13.BackColor = Color.White
                            P1 = P1 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 6 of P1, mask 64. Toggle example with the bit set: P1 = 255 becomes 191.
            Case 14
                If WorkType = "Reverse" Then
                    ' Bit 6 test on P1 with mask 64: 255 And 64 = 64, so P1 = 255 goes to the
                    ' clear branch.
                    If (P1 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button14.BackColor = Color.Red
                        ' Set example: P1 = 191 becomes 255 and the button turns Red.
                        P1 = P1 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button14.BackColor = Color.White
                        P1 = P1 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 6 gives (1 + 6) Mod 4 = 3 as P1's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (1 + TBmobile) Mod 4, P1) Else lResult = com_SetDigitalByte(hDevice, (1 + TBmobile) Mod 4, P1)
                    ' Undo: a refused clear puts 191 back to 255 and the button back to Red.
                    If lResult = 0 Then
                        If Output1Button14.BackColor = Color.White Then
                            Output1Button14.BackColor = Color.Red
                            P1 = P1 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button14.BackColor = Color.White
                            P1 = P1 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (1 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (1 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 63 gives 63 And 64 = 0, so the bit is clear.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 64, P1 = 0 and the button is White. P1 becomes 64.
                        If Output1Button14.BackColor = Color.White Then
                            Output1Button14.BackColor = Color.Red
                            P1 = P1 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 63, P1 = 127 and the button is Red. P1 becomes 63.
                        If Output1Button14.BackColor = Color.Red Then
                            Output1Button14.BackColor = Color.White
                            P1 = P1 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 7 of P1, mask 128. Toggle example: P1 = 0 becomes 128.
            Case 15
                If WorkType = "Reverse" Then
                    ' Bit 7 test on P1 with mask 128: 0 And 128 = 0, so P1 = 0 is set to 128.
                    If (P1 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button15.BackColor = Color.Red
                        P1 = P1 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button15.BackColor = Color.White
                        ' Clear example: P1 = 128 becomes 0 and the button turns White.
                        P1 = P1 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' This is the last bit of P1. Cases 8 to 15 all send P1 through this one
                    ' channel expression.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (1 + TBmobile) Mod 4, P1) Else lResult = com_SetDigitalByte(hDevice, (1 + TBmobile) Mod 4, P1)
                    ' Undo: 128 goes back to 0, or 0 goes back to 128.
                    If lResult = 0 Then
                        If Output1Button15.BackColor = Color.White Then
                            Output1Button15.BackColor = Color.Red
                            P1 = P1 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button15.BackColor = Color.White
                            P1 = P1 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (1 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (1 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 129 gives 128, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 129, P1 = 1 and the button is White. P1 becomes 129.
                        If Output1Button15.BackColor = Color.White Then
                            Output1Button15.BackColor = Color.Red
                            P1 = P1 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 1, P1 = 129 and the button is Red. P1 becomes 1.
                        If Output1Button15.BackColor = Color.Red Then
                            Output1Button15.BackColor = Color.White
                            P1 = P1 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' First bit of P2, the third port, mask 1. Toggle example: P2 = 10 becomes 11.
            Case 16
                If WorkType = "Reverse" Then
                    ' Bit 0 test on P2 with mask 1: 10 And 1 = 0, so P2 = 10 goes to the set
                    ' branch.
                    If (P2 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button16.BackColor = Color.Red
                        P2 = P2 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button16.BackColor = Color.White
                        ' Clear example: P2 = 11 becomes 10 and Output1Button16 turns White.
                        P2 = P2 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' P2 goes to channel (2 + TBmobile) Mod 4: TBmobile = 0 gives 2, 1 gives 3,
                    ' and 2 wraps to 0.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (2 + TBmobile) Mod 4, P2) Else lResult = com_SetDigitalByte(hDevice, (2 + TBmobile) Mod 4, P2)
                    ' The undo touches P2 only: 11 goes back to 10, or 10 goes back to 11.
                    If lResult = 0 Then
                        If Output1Button16.BackColor = Color.White Then
                            Output1Button16.BackColor = Color.Red
                            P2 = P2 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button16.BackColor = Color.White
                            P2 = P2 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (2 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (2 + TBmobile) Mod 4, inData)
                    ' The read channel is (2 + TBmobile) Mod 4, the same as the write, so TBmobile
                    ' = 1 reads channel 3.
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 11 gives 1, so Output1Button16 shows Red.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 11, P2 = 10 and the button is White. P2 becomes 11.
                        If Output1Button16.BackColor = Color.White Then
                            Output1Button16.BackColor = Color.Red
                            P2 = P2 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 10 gives 0 for mask 1. P2 = 11 with a Red button
                        ' becomes 10.
                        If Output1Button16.BackColor = Color.Red Then
                            Output1Button16.BackColor = Color.White
                            P2 = P2 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 1 of P2, mask 2. Toggle example with the bit set: P2 = 3 becomes 1.
            Case 17
                If WorkType = "Reverse" Then
                    ' Bit 1 test on P2 with mask 2: 3 And 2 = 2, so P2 = 3 goes to the clear
                    ' branch.
                    If (P2 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button17.BackColor = Color.Red
                        ' Set example: P2 = 1 becomes 3 and the button turns Red.
                        P2 = P2 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button17.BackColor = Color.White
                        P2 = P2 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 3 gives (2 + 3) Mod 4 = 1 as P2's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (2 + TBmobile) Mod 4, P2) Else lResult = com_SetDigitalByte(hDevice, (2 + TBmobile) Mod 4, P2)
                    ' Undo: a refused clear puts 1 back to 3 and the button back to Red.
                    If lResult = 0 Then
                        If Output1Button17.BackColor = Color.White Then
                            Output1Button17.BackColor = Color.Red
                            P2 = P2 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button17.BackColor = Color.White
                            P2 = P2 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (2 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (2 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 3 gives 3 And 2 = 2, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 3, P2 = 1 and the button is White. P2 becomes 3.
                        If Output1Button17.BackColor = Color.White Then
                            Output1Button17.BackColor = Color.Red
                            P2 = P2 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 1 gives 0 for mask 2. P2 = 3 with a Red button becomes
                        ' 1.
                        If Output1Button17.BackColor = Color.Red Then
                            Output1Button17.BackColor = Color.White
                            P2 = P2 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 2 of P2, mask 4. Toggle example: P2 = 0 becomes 4.
            Case 18
                If WorkType = "Reverse" Then
                    ' Bit 2 test on P2 with mask 4: 0 And 4 = 0, so the set branch takes P2 to 4.
                    If (P2 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button18.BackColor = Color.Red
                        P2 = P2 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button18.BackColor = Color.White
                        ' Clear example: P2 = 4 becomes 0 and the button turns White.
                        P2 = P2 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' With TBmobile = 0 this sends P2 to channel 2.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (2 + TBmobile) Mod 4, P2) Else lResult = com_SetDigitalByte(hDevice, (2 + TBmobile) Mod 4, P2)
                    ' Undo: 4 goes back to 0, or 0 goes back to 4.
                    If lResult = 0 Then
                        If Output1Button18.BackColor = Color.White Then
                            Output1Button18.BackColor = Color.Red
                            P2 = P2 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button18.BackColor = Color.White
                            P2 = P2 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (2 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (2 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 251 is 255 minus 4, so 251 And 4 = 0 and the bit is
                    ' clear.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 4, P2 = 0 and the button is White. P2 becomes 4.
                        If Output1Button18.BackColor = Color.White Then
                            Output1Button18.BackColor = Color.Red
                            P2 = P2 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 251 gives 0 for mask 4. P2 = 255 with a Red button
                        ' becomes 251.
                        If Output1Button18.BackColor = Color.Red Then
                            Output1Button18.BackColor = Color.White
                            P2 = P2 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 3 of P2, mask 8. Toggle example: P2 = 16 becomes 24.
            Case 19
                If WorkType = "Reverse" Then
                    ' Bit 3 test on P2 with mask 8: 16 And 8 = 0, so P2 = 16 is set to 24.
                    If (P2 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button19.BackColor = Color.Red
                        P2 = P2 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button19.BackColor = Color.White
                        ' Clear example: P2 = 24 becomes 16 and the button turns White.
                        P2 = P2 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 6 gives (2 + 6) Mod 4 = 0 as P2's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (2 + TBmobile) Mod 4, P2) Else lResult = com_SetDigitalByte(hDevice, (2 + TBmobile) Mod 4, P2)
                    ' Undo: 24 goes back to 16, or 16 goes back to 24.
                    If lResult = 0 Then
                        If Output1Button19.BackColor = Color.White Then
                            Output1Button19.BackColor = Color.Red
                            P2 = P2 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button19.BackColor = Color.White
                            P2 = P2 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (2 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (2 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 10 gives 8, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 10, P2 = 2 and the button is White. P2 becomes 10.
                        If Output1Button19.BackColor = Color.White Then
                            Output1Button19.BackColor = Color.Red
                            P2 = P2 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 2 gives 0 for mask 8. P2 = 10 with a Red button
                        ' becomes 2.
                        If Output1Button19.BackColor = Color.Red Then
                            Output1Button19.BackColor = Color.White
                            P2 = P2 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 4 of P2, mask 16. Toggle example with the bit set: P2 = 16 becomes 0, and 0 is
            ' written.
            Case 20
                If WorkType = "Reverse" Then
                    ' Bit 4 test with mask 16: 16 And 16 = 16 leads to the clear branch, so P2 =
                    ' 16 ends at 0.
                    If (P2 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button20.BackColor = Color.Red
                        ' Set example: P2 = 0 becomes 16 and the button turns Red.
                        P2 = P2 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button20.BackColor = Color.White
                        P2 = P2 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 5 gives (2 + 5) Mod 4 = 3 as P2's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (2 + TBmobile) Mod 4, P2) Else lResult = com_SetDigitalByte(hDevice, (2 + TBmobile) Mod 4, P2)
                    ' Undo: a refused clear puts 0 back to 16 with the button Red again.
                    If lResult = 0 Then
                        If Output1Button20.BackColor = Color.White Then
                            Output1Button20.BackColor = Color.Red
                            P2 = P2 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button20.BackColor = Color.White
                            P2 = P2 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (2 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (2 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 240 gives 16, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 240, P2 = 224 and the button is White. P2 becomes 240.
                        If Output1Button20.BackColor = Color.White Then
                            Output1Button20.BackColor = Color.Red
                            P2 = P2 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 224 gives 224 And 16 = 0. P2 = 240 with a Red button
                        ' becomes 224.
                        If Output1Button20.BackColor = Color.Red Then
                            Output1Button20.BackColor = Color.White
                            P2 = P2 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 5 of P2, mask 32. Toggle example: P2 = 31 becomes 63.
            Case 21
                If WorkType = "Reverse" Then
                    ' Bit 5 test on P2 with mask 32: 31 And 32 = 0, so P2 = 31 is set to 63.
                    If (P2 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button21.BackColor = Color.Red
                        P2 = P2 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button21.BackColor = Color.White
                        ' Clear example: P2 = 63 becomes 31 and the button turns White.
                        P2 = P2 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 7 gives (2 + 7) Mod 4 = 1 as P2's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (2 + TBmobile) Mod 4, P2) Else lResult = com_SetDigitalByte(hDevice, (2 + TBmobile) Mod 4, P2)
                    ' Undo: 63 goes back to 31, or 31 goes back to 63.
                    If lResult = 0 Then
                        If Output1Button21.BackColor = Color.White Then
                            Output1Button21.BackColor = Color.Red
                            P2 = P2 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button21.BackColor = Color.White
                            P2 = P2 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (2 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (2 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 31 gives 31 And 32 = 0, so the bit is clear.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 32, P2 = 0 and the button is White. P2 becomes 32.
                        If Output1Button21.BackColor = Color.White Then
                            Output1Button21.BackColor = Color.Red
                            P2 = P2 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 31, P2 = 63 and the button is Red. P2 becomes 31.
                        If Output1Button21.BackColor = Color.Red Then
                            Output1Button21.BackColor = Color.White
                            P2 = P2 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 6 of P2, mask 64. Toggle example: P2 = 128 becomes 192.
            Case 22
                If WorkType = "Reverse" Then
                    ' Bit 6 test on P2 with mask 64: 128 And 64 = 0, so P2 = 128 is set to 192.
                    If (P2 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button22.BackColor = Color.Red
                        P2 = P2 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button22.BackColor = Color.White
                        ' Clear example: P2 = 192 becomes 128 and the button turns White.
                        P2 = P2 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 1 gives (2 + 1) Mod 4 = 3 as P2's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (2 + TBmobile) Mod 4, P2) Else lResult = com_SetDigitalByte(hDevice, (2 + TBmobile) Mod 4, P2)
                    ' Undo: 192 goes back to 128, or 128 goes back to 192.
                    If lResult = 0 Then
                        If Output1Button22.BackColor = Color.White Then
                            Output1Button22.BackColor = Color.Red
                            P2 = P2 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button22.BackColor = Color.White
                            P2 = P2 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (2 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (2 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 64 gives 64, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 64, P2 = 0 and the button is White. P2 becomes 64.
                        If Output1Button22.BackColor = Color.White Then
                            Output1Button22.BackColor = Color.Red
                            P2 = P2 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 128 gives 0 for mask 64. P2 = 192 with a Red button
                        ' becomes 128.
                        If Output1Button22.BackColor = Color.Red Then
                            Output1Button22.BackColor = Color.White
                            P2 = P2 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 7 of P2, mask 128. Toggle example with the bit set: P2 = 200 becomes 72.
            Case 23
                If WorkType = "Reverse" Then
                    ' Bit 7 test on P2 with mask 128: 200 And 128 = 128, so P2 = 200 goes to the
                    ' clear branch and becomes 72.
                    If (P2 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button23.BackColor = Color.Red
                        ' Set example: P2 = 72 becomes 200 and the button turns Red.
                        P2 = P2 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button23.BackColor = Color.White
                        P2 = P2 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' This is the last bit of P2. Cases 16 to 23 share this channel expression.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (2 + TBmobile) Mod 4, P2) Else lResult = com_SetDigitalByte(hDevice, (2 + TBmobile) Mod 4, P2)
                    ' Undo: a refused clear puts 72 back to 200 and the button back to Red.
                    If lResult = 0 Then
                        If Output1Button23.BackColor = Color.White Then
                            Output1Button23.BackColor = Color.Red
                            P2 = P2 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button23.BackColor = Color.White
                            P2 = P2 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (2 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (2 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 255 gives 128, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 255, P2 = 127 and the button is White. P2 becomes 255.
                        If Output1Button23.BackColor = Color.White Then
                            Output1Button23.BackColor = Color.Red
                            P2 = P2 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 127, P2 = 255 and the button is Red. P2 becomes 127.
                        If Output1Button23.BackColor = Color.Red Then
                            Output1Button23.BackColor = Color.White
                            P2 = P2 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' First bit of P3, the fourth port, mask 1. Toggle example: P3 = 0 becomes 1.
            Case 24
                If WorkType = "Reverse" Then
                    ' Bit 0 test on P3 with mask 1: 0 And 1 = 0, so P3 = 0 is set to 1.
                    If (P3 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button24.BackColor = Color.Red
                        P3 = P3 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button24.BackColor = Color.White
                        ' Clear example: P3 = 1 becomes 0 and Output1Button24 turns White.
                        P3 = P3 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' P3 goes to channel (3 + TBmobile) Mod 4: TBmobile = 0 gives 3 and TBmobile =
                    ' 1 wraps to 0.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (3 + TBmobile) Mod 4, P3) Else lResult = com_SetDigitalByte(hDevice, (3 + TBmobile) Mod 4, P3)
                    ' Undo touches P3 only: 1 goes back to 0, or 0 goes back to 1.
                    If lResult = 0 Then
                        If Output1Button24.BackColor = Color.White Then
                            Output1Button24.BackColor = Color.Red
                            P3 = P3 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button24.BackColor = Color.White
                            P3 = P3 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (3 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (3 + TBmobile) Mod 4, inData)
                    ' The read uses the same channel as the write, so with TBmobile = 2 it reads
                    ' channel (3 + 2) Mod 4 = 1.
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 254 gives 254 And 1 = 0, so the bit is clear.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 1, P3 = 0 and the button is White. P3 becomes 1.
                        If Output1Button24.BackColor = Color.White Then
                            Output1Button24.BackColor = Color.Red
                            P3 = P3 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 254, P3 = 255 and the button is Red. P3 becomes 254.
                        If Output1Button24.BackColor = Color.Red Then
                            Output1Button24.BackColor = Color.White
                            P3 = P3 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 1 of P3, mask 2. Toggle example: P3 = 4 becomes 6.
            Case 25
                If WorkType = "Reverse" Then
                    ' Bit 1 test on P3 with mask 2: 4 And 2 = 0, so P3 = 4 is set to 6.
                    If (P3 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button25.BackColor = Color.Red
                        P3 = P3 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button25.BackColor = Color.White
                        ' Clear example: P3 = 6 becomes 4 and the button turns White.
                        P3 = P3 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 2 gives (3 + 2) Mod 4 = 1 as P3's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (3 + TBmobile) Mod 4, P3) Else lResult = com_SetDigitalByte(hDevice, (3 + TBmobile) Mod 4, P3)
                    ' Undo: 6 goes back to 4, or 4 goes back to 6.
                    If lResult = 0 Then
                        If Output1Button25.BackColor = Color.White Then
                            Output1Button25.BackColor = Color.Red
                            P3 = P3 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button25.BackColor = Color.White
                            P3 = P3 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (3 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (3 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 10 gives 2, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 10, P3 = 8 and the button is White. P3 becomes 10.
                        If Output1Button25.BackColor = Color.White Then
                            Output1Button25.BackColor = Color.Red
                            P3 = P3 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 8 gives 0 for mask 2. P3 = 10 with a Red button
                        ' becomes 8.
                        If Output1Button25.BackColor = Color.Red Then
                            Output1Button25.BackColor = Color.White
                            P3 = P3 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 2 of P3, mask 4. Toggle example with the bit set: P3 = 6 becomes 2.
            Case 26
                If WorkType = "Reverse" Then
                    ' Bit 2 test on P3 with mask 4: 6 And 4 = 4, so P3 = 6 goes to the clear
                    ' branch and becomes 2.
                    If (P3 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button26.BackColor = Color.Red
                        ' Set example: P3 = 2 becomes 6 and the button turns Red.
                        P3 = P3 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button26.BackColor = Color.White
                        P3 = P3 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 4 gives (3 + 4) Mod 4 = 3, the same as TBmobile = 0.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (3 + TBmobile) Mod 4, P3) Else lResult = com_SetDigitalByte(hDevice, (3 + TBmobile) Mod 4, P3)
                    ' Undo: a refused clear puts 2 back to 6 and the button back to Red.
                    If lResult = 0 Then
                        If Output1Button26.BackColor = Color.White Then
                            Output1Button26.BackColor = Color.Red
                            P3 = P3 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button26.BackColor = Color.White
                            P3 = P3 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (3 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (3 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 5 gives 4, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 5, P3 = 1 and the button is White. P3 becomes 5.
                        If Output1Button26.BackColor = Color.White Then
                            Output1Button26.BackColor = Color.Red
                            P3 = P3 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 1 gives 0 for mask 4. P3 = 5 with a Red button becomes
                        ' 1.
                        If Output1Button26.BackColor = Color.Red Then
                            Output1Button26.BackColor = Color.White
                            P3 = P3 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 3 of P3, mask 8. Toggle example: P3 = 0 becomes 8.
            Case 27
                If WorkType = "Reverse" Then
                    ' Bit 3 test on P3 with mask 8: 0 And 8 = 0, so P3 = 0 is set to 8.
                    If (P3 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button27.BackColor = Color.Red
                        P3 = P3 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button27.BackColor = Color.White
                        ' Clear example: P3 = 8 becomes 0 and the button turns White.
                        P3 = P3 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 5 gives (3 + 5) Mod 4 = 0 as P3's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (3 + TBmobile) Mod 4, P3) Else lResult = com_SetDigitalByte(hDevice, (3 + TBmobile) Mod 4, P3)
                    ' Undo: 8 goes back to 0, or 0 goes back to 8.
                    If lResult = 0 Then
                        If Output1Button27.BackColor = Color.White Then
                            Output1Button27.BackColor = Color.Red
                            P3 = P3 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button27.BackColor = Color.White
                            P3 = P3 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (3 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (3 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 24 gives 8, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 24, P3 = 16 and the button is White. P3 becomes 24.
                        If Output1Button27.BackColor = Color.White Then
                            Output1Button27.BackColor = Color.Red
                            P3 = P3 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 16 gives 0 for mask 8. P3 = 24 with a Red button
                        ' becomes 16.
                        If Output1Button27.BackColor = Color.Red Then
                            Output1Button27.BackColor = Color.White
                            P3 = P3 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 4 of P3, mask 16. Toggle example: P3 = 32 becomes 48.
            Case 28
                If WorkType = "Reverse" Then
                    ' Bit 4 test on P3 with mask 16: 32 And 16 = 0, so P3 = 32 is set to 48.
                    If (P3 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button28.BackColor = Color.Red
                        P3 = P3 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button28.BackColor = Color.White
                        ' Clear example: P3 = 48 becomes 32 and the button turns White.
                        P3 = P3 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 3 gives (3 + 3) Mod 4 = 2 as P3's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (3 + TBmobile) Mod 4, P3) Else lResult = com_SetDigitalByte(hDevice, (3 + TBmobile) Mod 4, P3)
                    ' Undo: 48 goes back to 32, or 32 goes back to 48.
                    If lResult = 0 Then
                        If Output1Button28.BackColor = Color.White Then
                            Output1Button28.BackColor = Color.Red
                            P3 = P3 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button28.BackColor = Color.White
                            P3 = P3 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (3 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (3 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 15 gives 15 And 16 = 0, so the bit is clear.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 16, P3 = 0 and the button is White. P3 becomes 16.
                        If Output1Button28.BackColor = Color.White Then
                            Output1Button28.BackColor = Color.Red
                            P3 = P3 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 15, P3 = 31 and the button is Red. P3 becomes 15.
                        If Output1Button28.BackColor = Color.Red Then
                            Output1Button28.BackColor = Color.White
                            P3 = P3 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 5 of P3, mask 32. Toggle example with the bit set: P3 = 96 becomes 64.
            Case 29
                If WorkType = "Reverse" Then
                    ' Bit 5 test on P3 with mask 32: 96 And 32 = 32, so P3 = 96 goes to the clear
                    ' branch and becomes 64.
                    If (P3 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button29.BackColor = Color.Red
                        ' Set example: P3 = 64 becomes 96 and the button turns Red.
                        P3 = P3 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button29.BackColor = Color.White
                        P3 = P3 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 6 gives (3 + 6) Mod 4 = 1 as P3's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (3 + TBmobile) Mod 4, P3) Else lResult = com_SetDigitalByte(hDevice, (3 + TBmobile) Mod 4, P3)
                    ' Undo: a refused clear puts 64 back to 96 and the button back to Red.
                    If lResult = 0 Then
                        If Output1Button29.BackColor = Color.White Then
                            Output1Button29.BackColor = Color.Red
                            P3 = P3 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button29.BackColor = Color.White
                            P3 = P3 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (3 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (3 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 100 = 64 + 32 + 4 gives 32, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 100, P3 = 68 and the button is White. P3 becomes 100.
                        If Output1Button29.BackColor = Color.White Then
                            Output1Button29.BackColor = Color.Red
                            P3 = P3 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 68 gives 0 for mask 32. P3 = 100 with a Red button
                        ' becomes 68.
                        If Output1Button29.BackColor = Color.Red Then
                            Output1Button29.BackColor = Color.White
                            P3 = P3 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 6 of P3, mask 64. Toggle example: P3 = 63 becomes 127.
            Case 30
                If WorkType = "Reverse" Then
                    ' Bit 6 test on P3 with mask 64: 63 And 64 = 0, so P3 = 63 is set to 127.
                    If (P3 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button30.BackColor = Color.Red
                        P3 = P3 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button30.BackColor = Color.White
                        ' Clear example: P3 = 127 becomes 63 and the button turns White.
                        P3 = P3 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 7 gives (3 + 7) Mod 4 = 2 as P3's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (3 + TBmobile) Mod 4, P3) Else lResult = com_SetDigitalByte(hDevice, (3 + TBmobile) Mod 4, P3)
                    ' Undo: 127 goes back to 63, or 63 goes back to 127.
                    If lResult = 0 Then
                        If Output1Button30.BackColor = Color.White Then
                            Output1Button30.BackColor = Color.Red
                            P3 = P3 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button30.BackColor = Color.White
                            P3 = P3 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (3 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (3 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 192 gives 64, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 192, P3 = 128 and the button is White. P3 becomes 192.
                        If Output1Button30.BackColor = Color.White Then
                            Output1Button30.BackColor = Color.Red
                            P3 = P3 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 128 gives 0 for mask 64. P3 = 192 with a Red button
                        ' becomes 128.
                        If Output1Button30.BackColor = Color.Red Then
                            Output1Button30.BackColor = Color.White
                            P3 = P3 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 7 of P3, mask 128. Toggle example with the bit set: P3 = 128 becomes 0.
            Case 31
                If WorkType = "Reverse" Then
                    ' Bit 7 test on P3 with mask 128: 128 And 128 = 128, so P3 = 128 is cleared to
                    ' 0.
                    If (P3 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button31.BackColor = Color.Red
                        ' Set example: P3 = 0 becomes 128 and the button turns Red.
                        P3 = P3 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button31.BackColor = Color.White
                        P3 = P3 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' This is the last bit of P3, and the last of the four port bytes whose
                    ' channel is reduced Mod 4.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (3 + TBmobile) Mod 4, P3) Else lResult = com_SetDigitalByte(hDevice, (3 + TBmobile) Mod 4, P3)
                    ' Undo: a refused clear puts 0 back to 128 and the button back to Red.
                    If lResult = 0 Then
                        If Output1Button31.BackColor = Color.White Then
                            Output1Button31.BackColor = Color.Red
                            P3 = P3 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button31.BackColor = Color.White
                            P3 = P3 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (3 + TBmobile) Mod 4, inData) Else lResult = com_GetDigitalByte(hDevice, (3 + TBmobile) Mod 4, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 64 gives 64 And 128 = 0, so the bit is clear.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 128, P3 = 0 and the button is White. P3 becomes 128.
                        If Output1Button31.BackColor = Color.White Then
                            Output1Button31.BackColor = Color.Red
                            P3 = P3 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 64, P3 = 192 and the button is Red. P3 becomes 64.
                        If Output1Button31.BackColor = Color.Red Then
                            Output1Button31.BackColor = Color.White
                            P3 = P3 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' First bit of P4, the fifth port, mask 1. Toggle example: P4 = 2 becomes 3.
            Case 32
                If WorkType = "Reverse" Then
                    ' Bit 0 test on P4 with mask 1: 2 And 1 = 0, so P4 = 2 is set to 3.
                    If (P4 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button32.BackColor = Color.Red
                        P4 = P4 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button32.BackColor = Color.White
                        ' Clear example: P4 = 3 becomes 2 and Output1Button32 turns White.
                        P4 = P4 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' For ports 4 to 7 the channel expression reduces with Mod 8. Here (4 +
                    ' TBmobile) Mod 8 gives 4 for TBmobile = 0, 0 for TBmobile = 4 and 2 for
                    ' TBmobile = 6.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (4 + TBmobile) Mod 8, P4) Else lResult = com_SetDigitalByte(hDevice, (4 + TBmobile) Mod 8, P4)
                    ' Undo touches P4 only: 3 goes back to 2, or 2 goes back to 3.
                    If lResult = 0 Then
                        If Output1Button32.BackColor = Color.White Then
                            Output1Button32.BackColor = Color.Red
                            P4 = P4 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button32.BackColor = Color.White
                            P4 = P4 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (4 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (4 + TBmobile) Mod 8, inData)
                    ' The read uses the same Mod 8 channel expression as the write above, so P4 is
                    ' compared with the channel it was last sent to.
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 1 gives 1, so Output1Button32 shows Red.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 1, P4 = 0 and the button is White. P4 becomes 1.
                        If Output1Button32.BackColor = Color.White Then
                            Output1Button32.BackColor = Color.Red
                            P4 = P4 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 0, P4 = 1 and the button is Red. P4 becomes 0.
                        If Output1Button32.BackColor = Color.Red Then
                            Output1Button32.BackColor = Color.White
                            P4 = P4 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 1 of P4, mask 2. Toggle example: P4 = 0 becomes 2.
            Case 33
                If WorkType = "Reverse" Then
                    ' Bit 1 test on P4 with mask 2: 0 And 2 = 0, so P4 = 0 is set to 2.
                    If (P4 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button33.BackColor = Color.Red
                        P4 = P4 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button33.BackColor = Color.White
                        ' Clear example: P4 = 2 becomes 0 and the button turns White.
                        P4 = P4 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 1 gives (4 + 1) Mod 8 = 5 as P4's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (4 + TBmobile) Mod 8, P4) Else lResult = com_SetDigitalByte(hDevice, (4 + TBmobile) Mod 8, P4)
                    ' Undo: 2 goes back to 0, or 0 goes back to 2.
                    If lResult = 0 Then
                        If Output1Button33.BackColor = Color.White Then
                            Output1Button33.BackColor = Color.Red
                            P4 = P4 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button33.BackColor = Color.White
                            P4 = P4 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (4 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (4 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 34 gives 2, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 34, P4 = 32 and the button is White. P4 becomes 34.
                        If Output1Button33.BackColor = Color.White Then
                            Output1Button33.BackColor = Color.Red
                            P4 = P4 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 32 gives 0 for mask 2. P4 = 34 with a Red button
                        ' becomes 32.
                        If Output1Button33.BackColor = Color.Red Then
                            Output1Button33.BackColor = Color.White
                            P4 = P4 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 2 of P4, mask 4. Toggle example with the bit set: P4 = 7 becomes 3.
            Case 34
                If WorkType = "Reverse" Then
                    ' Bit 2 test on P4 with mask 4: 7 And 4 = 4, so P4 = 7 goes to the clear
                    ' branch and becomes 3.
                    If (P4 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button34.BackColor = Color.Red
                        ' Set example: P4 = 3 becomes 7 and the button turns Red.
                        P4 = P4 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button34.BackColor = Color.White
                        P4 = P4 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 3 gives (4 + 3) Mod 8 = 7 as P4's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (4 + TBmobile) Mod 8, P4) Else lResult = com_SetDigitalByte(hDevice, (4 + TBmobile) Mod 8, P4)
                    ' Undo: a refused clear puts 3 back to 7 and the button back to Red.
                    If lResult = 0 Then
                        If Output1Button34.BackColor = Color.White Then
                            Output1Button34.BackColor = Color.Red
                            P4 = P4 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button34.BackColor = Color.White
                            P4 = P4 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (4 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (4 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 3 gives 3 And 4 = 0, so the bit is clear.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 4, P4 = 0 and the button is White. P4 becomes 4.
                        If Output1Button34.BackColor = Color.White Then
                            Output1Button34.BackColor = Color.Red
                            P4 = P4 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 3, P4 = 7 and the button is Red. P4 becomes 3.
                        If Output1Button34.BackColor = Color.Red Then
                            Output1Button34.BackColor = Color.White
                            P4 = P4 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 3 of P4, mask 8. Toggle example: P4 = 1 becomes 9.
            Case 35
                If WorkType = "Reverse" Then
                    ' Bit 3 test on P4 with mask 8: 1 And 8 = 0, so P4 = 1 is set to 9.
                    If (P4 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button35.BackColor = Color.Red
                        P4 = P4 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button35.BackColor = Color.White
                        ' Clear example: P4 = 9 becomes 1 and the button turns White.
                        P4 = P4 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 7 gives (4 + 7) Mod 8 = 3 as P4's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (4 + TBmobile) Mod 8, P4) Else lResult = com_SetDigitalByte(hDevice, (4 + TBmobile) Mod 8, P4)
                    ' Undo: 9 goes back to 1, or 1 goes back to 9.
                    If lResult = 0 Then
                        If Output1Button35.BackColor = Color.White Then
                            Output1Button35.BackColor = Color.Red
                            P4 = P4 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button35.BackColor = Color.White
                            P4 = P4 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (4 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (4 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 136 = 128 + 8 gives 8, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 136, P4 = 128 and the button is White. P4 becomes 136.
                        If Output1Button35.BackColor = Color.White Then
                            Output1Button35.BackColor = Color.Red
                            P4 = P4 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 128 gives 0 for mask 8. P4 = 136 with a Red button
                        ' becomes 128.
                        If Output1Button35.BackColor = Color.Red Then
                            Output1Button35.BackColor = Color.White
                            P4 = P4 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 4 of P4, mask 16. Toggle example with the bit set: P4 = 80 becomes 64.
            Case 36
                If WorkType = "Reverse" Then
                    ' Bit 4 test on P4 with mask 16: 80 And 16 = 16, so P4 = 80 goes to the clear
                    ' branch and becomes 64.
                    If (P4 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button36.BackColor = Color.Red
                        ' Set example: P4 = 64 becomes 80 and the button turns Red.
                        P4 = P4 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button36.BackColor = Color.White
                        P4 = P4 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 2 gives (4 + 2) Mod 8 = 6 as P4's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (4 + TBmobile) Mod 8, P4) Else lResult = com_SetDigitalByte(hDevice, (4 + TBmobile) Mod 8, P4)
                    ' Undo: a refused clear puts 64 back to 80 and the button back to Red.
                    If lResult = 0 Then
                        If Output1Button36.BackColor = Color.White Then
                            Output1Button36.BackColor = Color.Red
                            P4 = P4 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button36.BackColor = Color.White
                            P4 = P4 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (4 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (4 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 16 gives 16, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 16, P4 = 0 and the button is White. P4 becomes 16.
                        If Output1Button36.BackColor = Color.White Then
                            Output1Button36.BackColor = Color.Red
                            P4 = P4 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 64 gives 0 for mask 16. P4 = 80 with a Red button
                        ' becomes 64.
                        If Output1Button36.BackColor = Color.Red Then
                            Output1Button36.BackColor = Color.White
                            P4 = P4 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 5 of P4, mask 32. Toggle example: P4 = 1 becomes 33.
            Case 37
                If WorkType = "Reverse" Then
                    ' Bit 5 test on P4 with mask 32: 1 And 32 = 0, so P4 = 1 is set to 33.
                    If (P4 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button37.BackColor = Color.Red
                        P4 = P4 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button37.BackColor = Color.White
                        ' Clear example: P4 = 33 becomes 1 and the button turns White.
                        P4 = P4 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 5 gives (4 + 5) Mod 8 = 1 as P4's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (4 + TBmobile) Mod 8, P4) Else lResult = com_SetDigitalByte(hDevice, (4 + TBmobile) Mod 8, P4)
                    ' Undo: 33 goes back to 1, or 1 goes back to 33.
                    If lResult = 0 Then
                        If Output1Button37.BackColor = Color.White Then
                            Output1Button37.BackColor = Color.Red
                            P4 = P4 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button37.BackColor = Color.White
                            P4 = P4 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (4 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (4 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 224 gives 32, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 224, P4 = 192 and the button is White. P4 becomes 224.
                        If Output1Button37.BackColor = Color.White Then
                            Output1Button37.BackColor = Color.Red
                            P4 = P4 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 192 gives 0 for mask 32. P4 = 224 with a Red button
                        ' becomes 192.
                        If Output1Button37.BackColor = Color.Red Then
                            Output1Button37.BackColor = Color.White
                            P4 = P4 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 6 of P4, mask 64. Toggle example: P4 = 0 becomes 64.
            Case 38
                If WorkType = "Reverse" Then
                    ' Bit 6 test on P4 with mask 64: 0 And 64 = 0, so P4 = 0 is set to 64.
                    If (P4 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button38.BackColor = Color.Red
                        P4 = P4 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button38.BackColor = Color.White
                        ' Clear example: P4 = 64 becomes 0 and the button turns White.
                        P4 = P4 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 8 gives (4 + 8) Mod 8 = 4, the same channel as TBmobile = 0.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (4 + TBmobile) Mod 8, P4) Else lResult = com_SetDigitalByte(hDevice, (4 + TBmobile) Mod 8, P4)
                    ' Undo: 64 goes back to 0, or 0 goes back to 64.
                    If lResult = 0 Then
                        If Output1Button38.BackColor = Color.White Then
                            Output1Button38.BackColor = Color.Red
                            P4 = P4 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button38.BackColor = Color.White
                            P4 = P4 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (4 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (4 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 191 is 255 minus 64, so the result is 0 and the bit
                    ' is clear.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 64, P4 = 0 and the button is White. P4 becomes 64.
                        If Output1Button38.BackColor = Color.White Then
                            Output1Button38.BackColor = Color.Red
                            P4 = P4 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 191, P4 = 255 and the button is Red. P4 becomes 191.
                        If Output1Button38.BackColor = Color.Red Then
                            Output1Button38.BackColor = Color.White
                            P4 = P4 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 7 of P4, mask 128. Toggle example with the bit set: P4 = 130 becomes 2.
            Case 39
                If WorkType = "Reverse" Then
                    ' Bit 7 test on P4 with mask 128: 130 And 128 = 128, so P4 = 130 goes to the
                    ' clear branch and becomes 2.
                    If (P4 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button39.BackColor = Color.Red
                        ' Set example: P4 = 2 becomes 130 and the button turns Red.
                        P4 = P4 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button39.BackColor = Color.White
                        P4 = P4 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' This is the last bit of P4. Cases 32 to 39 share this Mod 8 channel
                    ' expression.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (4 + TBmobile) Mod 8, P4) Else lResult = com_SetDigitalByte(hDevice, (4 + TBmobile) Mod 8, P4)
                    ' Undo: a refused clear puts 2 back to 130 and the button back to Red.
                    If lResult = 0 Then
                        If Output1Button39.BackColor = Color.White Then
                            Output1Button39.BackColor = Color.Red
                            P4 = P4 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button39.BackColor = Color.White
                            P4 = P4 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (4 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (4 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 130 gives 128, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 130, P4 = 2 and the button is White. P4 becomes 130.
                        If Output1Button39.BackColor = Color.White Then
                            Output1Button39.BackColor = Color.Red
                            P4 = P4 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 2 gives 0 for mask 128. P4 = 130 with a Red button
                        ' becomes 2.
                        If Output1Button39.BackColor = Color.Red Then
                            Output1Button39.BackColor = Color.White
                            P4 = P4 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' First bit of P5, the sixth port, mask 1. Toggle example: P5 = 128 becomes 129.
            Case 40
                If WorkType = "Reverse" Then
                    ' Bit 0 test on P5 with mask 1: 128 And 1 = 0, so P5 = 128 is set to 129.
                    If (P5 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button40.BackColor = Color.Red
                        P5 = P5 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button40.BackColor = Color.White
                        ' Clear example: P5 = 129 becomes 128 and Output1Button40 turns White.
                        P5 = P5 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' P5 goes to channel (5 + TBmobile) Mod 8: TBmobile = 0 gives 5 and TBmobile =
                    ' 3 wraps to 0.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (5 + TBmobile) Mod 8, P5) Else lResult = com_SetDigitalByte(hDevice, (5 + TBmobile) Mod 8, P5)
                    ' Undo touches P5 only: 129 goes back to 128, or 128 goes back to 129.
                    If lResult = 0 Then
                        If Output1Button40.BackColor = Color.White Then
                            Output1Button40.BackColor = Color.Red
                            P5 = P5 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button40.BackColor = Color.White
                            P5 = P5 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (5 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (5 + TBmobile) Mod 8, inData)
                    ' The read uses (5 + TBmobile) Mod 8, the same as the write, so TBmobile = 3
                    ' reads channel 0.
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 9 gives 1, so Output1Button40 shows Red.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 9, P5 = 8 and the button is White. P5 becomes 9.
                        If Output1Button40.BackColor = Color.White Then
                            Output1Button40.BackColor = Color.Red
                            P5 = P5 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 8 gives 0 for mask 1. P5 = 9 with a Red button becomes
                        ' 8.
                        If Output1Button40.BackColor = Color.Red Then
                            Output1Button40.BackColor = Color.White
                            P5 = P5 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 1 of P5, mask 2. Toggle example with the bit set: P5 = 2 becomes 0.
            Case 41
                If WorkType = "Reverse" Then
                    ' Bit 1 test on P5 with mask 2: 2 And 2 = 2, so P5 = 2 goes to the clear
                    ' branch and becomes 0.
                    If (P5 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button41.BackColor = Color.Red
                        ' Set example: P5 = 0 becomes 2 and the button turns Red.
                        P5 = P5 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button41.BackColor = Color.White
                        P5 = P5 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 6 gives (5 + 6) Mod 8 = 3 as P5's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (5 + TBmobile) Mod 8, P5) Else lResult = com_SetDigitalByte(hDevice, (5 + TBmobile) Mod 8, P5)
                    ' Undo: a refused clear puts 0 back to 2 and the button back to Red.
                    If lResult = 0 Then
                        If Output1Button41.BackColor = Color.White Then
                            Output1Button41.BackColor = Color.Red
                            P5 = P5 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button41.BackColor = Color.White
                            P5 = P5 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (5 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (5 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 6 gives 2, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 6, P5 = 4 and the button is White. P5 becomes 6.
                        If Output1Button41.BackColor = Color.White Then
                            Output1Button41.BackColor = Color.Red
                            P5 = P5 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 4 gives 0 for mask 2. P5 = 6 with a Red button becomes
                        ' 4.
                        If Output1Button41.BackColor = Color.Red Then
                            Output1Button41.BackColor = Color.White
                            P5 = P5 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 2 of P5, mask 4. Toggle example: P5 = 9 becomes 13.
            Case 42
                If WorkType = "Reverse" Then
                    ' Bit 2 test on P5 with mask 4: 9 And 4 = 0, so P5 = 9 is set to 13.
                    If (P5 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button42.BackColor = Color.Red
                        P5 = P5 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button42.BackColor = Color.White
                        ' Clear example: P5 = 13 becomes 9 and the button turns White.
                        P5 = P5 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 2 gives (5 + 2) Mod 8 = 7 as P5's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (5 + TBmobile) Mod 8, P5) Else lResult = com_SetDigitalByte(hDevice, (5 + TBmobile) Mod 8, P5)
                    ' Undo: 13 goes back to 9, or 9 goes back to 13.
                    If lResult = 0 Then
                        If Output1Button42.BackColor = Color.White Then
                            Output1Button42.BackColor = Color.Red
                            P5 = P5 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button42.BackColor = Color.White
                            P5 = P5 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (5 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (5 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 9 gives 9 And 4 = 0, so the bit is clear.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 13, P5 = 9 and the button is White. P5 becomes 13.
                        If Output1Button42.BackColor = Color.White Then
                            Output1Button42.BackColor = Color.Red
                            P5 = P5 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 9, P5 = 13 and the button is Red. P5 becomes 9.
                        If Output1Button42.BackColor = Color.Red Then
                            Output1Button42.BackColor = Color.White
                            P5 = P5 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 3 of P5, mask 8. Toggle example with the bit set: P5 = 40 becomes 32.
            Case 43
                If WorkType = "Reverse" Then
                    ' Bit 3 test on P5 with mask 8: 40 And 8 = 8, so P5 = 40 goes to the clear
                    ' branch and becomes 32.
                    If (P5 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button43.BackColor = Color.Red
                        ' Set example: P5 = 32 becomes 40 and the button turns Red.
                        P5 = P5 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button43.BackColor = Color.White
                        P5 = P5 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 1 gives (5 + 1) Mod 8 = 6 as P5's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (5 + TBmobile) Mod 8, P5) Else lResult = com_SetDigitalByte(hDevice, (5 + TBmobile) Mod 8, P5)
                    ' Undo: a refused clear puts 32 back to 40 and the button back to Red.
                    If lResult = 0 Then
                        If Output1Button43.BackColor = Color.White Then
                            Output1Button43.BackColor = Color.Red
                            P5 = P5 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button43.BackColor = Color.White
                            P5 = P5 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (5 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (5 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 72 = 64 + 8 gives 8, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 72, P5 = 64 and the button is White. P5 becomes 72.
                        If Output1Button43.BackColor = Color.White Then
                            Output1Button43.BackColor = Color.Red
                            P5 = P5 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 64 gives 0 for mask 8. P5 = 72 with a Red button
                        ' becomes 64.
                        If Output1Button43.BackColor = Color.Red Then
                            Output1Button43.BackColor = Color.White
                            P5 = P5 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 4 of P5, mask 16. Toggle example: P5 = 1 becomes 17.
            Case 44
                If WorkType = "Reverse" Then
                    ' Bit 4 test on P5 with mask 16: 1 And 16 = 0, so P5 = 1 is set to 17.
                    If (P5 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button44.BackColor = Color.Red
                        P5 = P5 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button44.BackColor = Color.White
                        ' Clear example: P5 = 17 becomes 1 and the button turns White.
                        P5 = P5 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 4 gives (5 + 4) Mod 8 = 1 as P5's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (5 + TBmobile) Mod 8, P5) Else lResult = com_SetDigitalByte(hDevice, (5 + TBmobile) Mod 8, P5)
                    ' Undo: 17 goes back to 1, or 1 goes back to 17.
                    If lResult = 0 Then
                        If Output1Button44.BackColor = Color.White Then
                            Output1Button44.BackColor = Color.Red
                            P5 = P5 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button44.BackColor = Color.White
                            P5 = P5 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (5 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (5 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 18 gives 16, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 18, P5 = 2 and the button is White. P5 becomes 18.
                        If Output1Button44.BackColor = Color.White Then
                            Output1Button44.BackColor = Color.Red
                            P5 = P5 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 2 gives 0 for mask 16. P5 = 18 with a Red button
                        ' becomes 2.
                        If Output1Button44.BackColor = Color.Red Then
                            Output1Button44.BackColor = Color.White
                            P5 = P5 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 5 of P5, mask 32. Toggle example with the bit set: P5 = 33 becomes 1.
            Case 45
                If WorkType = "Reverse" Then
                    ' Bit 5 test on P5 with mask 32: 33 And 32 = 32, so P5 = 33 goes to the clear
                    ' branch and becomes 1.
                    If (P5 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button45.BackColor = Color.Red
                        ' Set example: P5 = 1 becomes 33 and the button turns Red.
                        P5 = P5 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button45.BackColor = Color.White
                        P5 = P5 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 7 gives (5 + 7) Mod 8 = 4 as P5's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (5 + TBmobile) Mod 8, P5) Else lResult = com_SetDigitalByte(hDevice, (5 + TBmobile) Mod 8, P5)
                    ' Undo: a refused clear puts 1 back to 33 and the button back to Red.
                    If lResult = 0 Then
                        If Output1Button45.BackColor = Color.White Then
                            Output1Button45.BackColor = Color.Red
                            P5 = P5 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button45.BackColor = Color.White
                            P5 = P5 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (5 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (5 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 48 gives 32, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 48, P5 = 16 and the button is White. P5 becomes 48.
                        If Output1Button45.BackColor = Color.White Then
                            Output1Button45.BackColor = Color.Red
                            P5 = P5 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 16 gives 0 for mask 32. P5 = 48 with a Red button
                        ' becomes 16.
                        If Output1Button45.BackColor = Color.Red Then
                            Output1Button45.BackColor = Color.White
                            P5 = P5 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 6 of P5, mask 64. Toggle example: P5 = 15 becomes 79.
            Case 46
                If WorkType = "Reverse" Then
                    ' Bit 6 test on P5 with mask 64: 15 And 64 = 0, so P5 = 15 is set to 79.
                    If (P5 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button46.BackColor = Color.Red
                        P5 = P5 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button46.BackColor = Color.White
                        ' Clear example: P5 = 79 becomes 15 and the button turns White.
                        P5 = P5 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' With TBmobile = 0 this sends P5 to channel 5.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (5 + TBmobile) Mod 8, P5) Else lResult = com_SetDigitalByte(hDevice, (5 + TBmobile) Mod 8, P5)
                    ' Undo: 79 goes back to 15, or 15 goes back to 79.
                    If lResult = 0 Then
                        If Output1Button46.BackColor = Color.White Then
                            Output1Button46.BackColor = Color.Red
                            P5 = P5 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button46.BackColor = Color.White
                            P5 = P5 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (5 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (5 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 80 gives 64, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 80, P5 = 16 and the button is White. P5 becomes 80.
                        If Output1Button46.BackColor = Color.White Then
                            Output1Button46.BackColor = Color.Red
                            P5 = P5 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 16 gives 0 for mask 64. P5 = 80 with a Red button
                        ' becomes 16.
                        If Output1Button46.BackColor = Color.Red Then
                            Output1Button46.BackColor = Color.White
                            P5 = P5 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 7 of P5, mask 128. Toggle example: P5 = 0 becomes 128.
            Case 47
                If WorkType = "Reverse" Then
                    ' Bit 7 test on P5 with mask 128: 0 And 128 = 0, so P5 = 0 is set to 128.
                    If (P5 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button47.BackColor = Color.Red
                        P5 = P5 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button47.BackColor = Color.White
                        ' Clear example: P5 = 128 becomes 0 and the button turns White.
                        P5 = P5 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' This is the last bit of P5. Cases 40 to 47 share this channel expression.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (5 + TBmobile) Mod 8, P5) Else lResult = com_SetDigitalByte(hDevice, (5 + TBmobile) Mod 8, P5)
                    ' Undo: 128 goes back to 0, or 0 goes back to 128.
                    If lResult = 0 Then
                        If Output1Button47.BackColor = Color.White Then
                            Output1Button47.BackColor = Color.Red
                            P5 = P5 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button47.BackColor = Color.White
                            P5 = P5 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (5 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (5 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 127 gives 127 And 128 = 0, so the bit is clear.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 128, P5 = 0 and the button is White. P5 becomes 128.
                        If Output1Button47.BackColor = Color.White Then
                            Output1Button47.BackColor = Color.Red
                            P5 = P5 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 127, P5 = 255 and the button is Red. P5 becomes 127.
                        If Output1Button47.BackColor = Color.Red Then
                            Output1Button47.BackColor = Color.White
                            P5 = P5 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' First bit of P6, the seventh port, mask 1. Toggle example with the bit set: P6 = 5
            ' becomes 4.
            Case 48
                If WorkType = "Reverse" Then
                    ' Bit 0 test on P6 with mask 1: 5 And 1 = 1, so P6 = 5 goes to the clear
                    ' branch and becomes 4.
                    If (P6 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button48.BackColor = Color.Red
                        ' Set example: P6 = 4 becomes 5 and Output1Button48 turns Red.
                        P6 = P6 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button48.BackColor = Color.White
                        P6 = P6 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' P6 goes to channel (6 + TBmobile) Mod 8: TBmobile = 0 gives 6, 2 wraps to 0,
                    ' and 5 gives 3.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (6 + TBmobile) Mod 8, P6) Else lResult = com_SetDigitalByte(hDevice, (6 + TBmobile) Mod 8, P6)
                    ' Undo touches P6 only. A refused clear puts 4 back to 5 and the button back
                    ' to Red.
                    If lResult = 0 Then
                        If Output1Button48.BackColor = Color.White Then
                            Output1Button48.BackColor = Color.Red
                            P6 = P6 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button48.BackColor = Color.White
                            P6 = P6 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (6 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (6 + TBmobile) Mod 8, inData)
                    ' The read uses (6 + TBmobile) Mod 8, the same as the write, so TBmobile = 2
                    ' reads channel 0.
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 5 gives 1, so Output1Button48 shows Red.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 5, P6 = 4 and the button is White. P6 becomes 5.
                        If Output1Button48.BackColor = Color.White Then
                            Output1Button48.BackColor = Color.Red
                            P6 = P6 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 4 gives 0 for mask 1. P6 = 5 with a Red button becomes
                        ' 4.
                        If Output1Button48.BackColor = Color.Red Then
                            Output1Button48.BackColor = Color.White
                            P6 = P6 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 1 of P6, mask 2. Toggle example: P6 = 1 becomes 3.
            Case 49
                If WorkType = "Reverse" Then
                    ' Bit 1 test on P6 with mask 2: 1 And 2 = 0, so P6 = 1 is set to 3.
                    If (P6 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button49.BackColor = Color.Red
                        P6 = P6 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button49.BackColor = Color.White
                        ' Clear example: P6 = 3 becomes 1 and the button turns White.
                        P6 = P6 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 3 gives (6 + 3) Mod 8 = 1 as P6's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (6 + TBmobile) Mod 8, P6) Else lResult = com_SetDigitalByte(hDevice, (6 + TBmobile) Mod 8, P6)
                    ' Undo: 3 goes back to 1, or 1 goes back to 3.
                    If lResult = 0 Then
                        If Output1Button49.BackColor = Color.White Then
                            Output1Button49.BackColor = Color.Red
                            P6 = P6 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button49.BackColor = Color.White
                            P6 = P6 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (6 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (6 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 0 gives 0, so every button on this port that is Red
                    ' turns White as it is synced.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 2, P6 = 0 and the button is White. P6 becomes 2.
                        If Output1Button49.BackColor = Color.White Then
                            Output1Button49.BackColor = Color.Red
                            P6 = P6 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 0, P6 = 2 and the button is Red. P6 becomes 0.
                        If Output1Button49.BackColor = Color.Red Then
                            Output1Button49.BackColor = Color.White
                            P6 = P6 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 2 of P6, mask 4. Toggle example with the bit set: P6 = 252 becomes 248.
            Case 50
                If WorkType = "Reverse" Then
                    ' Bit 2 test on P6 with mask 4: 252 And 4 = 4, so P6 = 252 goes to the clear
                    ' branch and becomes 248.
                    If (P6 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button50.BackColor = Color.Red
                        ' Set example: P6 = 248 becomes 252 and the button turns Red.
                        P6 = P6 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button50.BackColor = Color.White
                        P6 = P6 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 1 gives (6 + 1) Mod 8 = 7 as P6's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (6 + TBmobile) Mod 8, P6) Else lResult = com_SetDigitalByte(hDevice, (6 + TBmobile) Mod 8, P6)
                    ' Undo: a refused clear puts 248 back to 252 and the button back to Red.
                    If lResult = 0 Then
                        If Output1Button50.BackColor = Color.White Then
                            Output1Button50.BackColor = Color.Red
                            P6 = P6 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button50.BackColor = Color.White
                            P6 = P6 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (6 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (6 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 4 gives 4, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 4, P6 = 0 and the button is White. P6 becomes 4.
                        If Output1Button50.BackColor = Color.White Then
                            Output1Button50.BackColor = Color.Red
                            P6 = P6 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 248, P6 = 252 and the button is Red. P6 becomes 248.
                        If Output1Button50.BackColor = Color.Red Then
                            Output1Button50.BackColor = Color.White
                            P6 = P6 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 3 of P6, mask 8. Toggle example: P6 = 0 becomes 8.
            Case 51
                If WorkType = "Reverse" Then
                    ' Bit 3 test on P6 with mask 8: 0 And 8 = 0, so P6 = 0 is set to 8.
                    If (P6 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button51.BackColor = Color.Red
                        P6 = P6 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button51.BackColor = Color.White
                        ' Clear example: P6 = 8 becomes 0 and the button turns White.
                        P6 = P6 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 7 gives (6 + 7) Mod 8 = 5 as P6's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (6 + TBmobile) Mod 8, P6) Else lResult = com_SetDigitalByte(hDevice, (6 + TBmobile) Mod 8, P6)
                    ' Undo: 8 goes back to 0, or 0 goes back to 8.
                    If lResult = 0 Then
                        If Output1Button51.BackColor = Color.White Then
                            Output1Button51.BackColor = Color.Red
                            P6 = P6 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button51.BackColor = Color.White
                            P6 = P6 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (6 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (6 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 255 gives 8, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 255, P6 = 247 and the button is White. P6 becomes 255.
                        If Output1Button51.BackColor = Color.White Then
                            Output1Button51.BackColor = Color.Red
                            P6 = P6 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 247 gives 0 for mask 8. P6 = 255 with a Red button
                        ' becomes 247.
                        If Output1Button51.BackColor = Color.Red Then
                            Output1Button51.BackColor = Color.White
                            P6 = P6 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 4 of P6, mask 16. Toggle example: P6 = 3 becomes 19.
            Case 52
                If WorkType = "Reverse" Then
                    ' Bit 4 test on P6 with mask 16: 3 And 16 = 0, so P6 = 3 is set to 19.
                    If (P6 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button52.BackColor = Color.Red
                        P6 = P6 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button52.BackColor = Color.White
                        ' Clear example: P6 = 19 becomes 3 and the button turns White.
                        P6 = P6 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 4 gives (6 + 4) Mod 8 = 2 as P6's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (6 + TBmobile) Mod 8, P6) Else lResult = com_SetDigitalByte(hDevice, (6 + TBmobile) Mod 8, P6)
                    ' Undo: 19 goes back to 3, or 3 goes back to 19.
                    If lResult = 0 Then
                        If Output1Button52.BackColor = Color.White Then
                            Output1Button52.BackColor = Color.Red
                            P6 = P6 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button52.BackColor = Color.White
                            P6 = P6 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (6 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (6 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 47 = 32 + 15 gives 47 And 16 = 0, so the bit is
                    ' clear.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 16, P6 = 0 and the button is White. P6 becomes 16.
                        If Output1Button52.BackColor = Color.White Then
                            Output1Button52.BackColor = Color.Red
                            P6 = P6 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 47, P6 = 63 and the button is Red. P6 becomes 47.
                        If Output1Button52.BackColor = Color.Red Then
                            Output1Button52.BackColor = Color.White
                            P6 = P6 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 5 of P6, mask 32. Toggle example with the bit set: P6 = 160 becomes 128.
            Case 53
                If WorkType = "Reverse" Then
                    ' Bit 5 test on P6 with mask 32: 160 And 32 = 32, so P6 = 160 goes to the
                    ' clear branch and becomes 128.
                    If (P6 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button53.BackColor = Color.Red
                        ' Set example: P6 = 128 becomes 160 and the button turns Red.
                        P6 = P6 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button53.BackColor = Color.White
                        P6 = P6 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' With TBmobile = 1 this is (6 + 1) Mod 8 = 7. The same TBmobile sends P5 to
                    ' channel 6.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (6 + TBmobile) Mod 8, P6) Else lResult = com_SetDigitalByte(hDevice, (6 + TBmobile) Mod 8, P6)
                    ' Undo: a refused clear puts 128 back to 160 and the button back to Red.
                    If lResult = 0 Then
                        If Output1Button53.BackColor = Color.White Then
                            Output1Button53.BackColor = Color.Red
                            P6 = P6 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button53.BackColor = Color.White
                            P6 = P6 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (6 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (6 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 32 gives 32, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 32, P6 = 0 and the button is White. P6 becomes 32.
                        If Output1Button53.BackColor = Color.White Then
                            Output1Button53.BackColor = Color.Red
                            P6 = P6 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 128 gives 0 for mask 32. P6 = 160 with a Red button
                        ' becomes 128.
                        If Output1Button53.BackColor = Color.Red Then
                            Output1Button53.BackColor = Color.White
                            P6 = P6 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 6 of P6, mask 64. Toggle example: P6 = 128 becomes 192.
            Case 54
                If WorkType = "Reverse" Then
                    ' Bit 6 test on P6 with mask 64: 128 And 64 = 0, so P6 = 128 is set to 192.
                    If (P6 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button54.BackColor = Color.Red
                        P6 = P6 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button54.BackColor = Color.White
                        ' Clear example: P6 = 192 becomes 128 and the button turns White.
                        P6 = P6 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 6 gives (6 + 6) Mod 8 = 4 as P6's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (6 + TBmobile) Mod 8, P6) Else lResult = com_SetDigitalByte(hDevice, (6 + TBmobile) Mod 8, P6)
                    ' Undo: 192 goes back to 128, or 128 goes back to 192.
                    If lResult = 0 Then
                        If Output1Button54.BackColor = Color.White Then
                            Output1Button54.BackColor = Color.Red
                            P6 = P6 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button54.BackColor = Color.White
                            P6 = P6 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (6 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (6 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 65 gives 64, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 65, P6 = 1 and the button is White. P6 becomes 65.
                        If Output1Button54.BackColor = Color.White Then
                            Output1Button54.BackColor = Color.Red
                            P6 = P6 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 1 gives 0 for mask 64. P6 = 65 with a Red button
                        ' becomes 1.
                        If Output1Button54.BackColor = Color.Red Then
                            Output1Button54.BackColor = Color.White
                            P6 = P6 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 7 of P6, mask 128. Toggle example: P6 = 64 becomes 192.
            Case 55
                If WorkType = "Reverse" Then
                    ' Bit 7 test on P6 with mask 128: 64 And 128 = 0, so P6 = 64 is set to 192.
                    If (P6 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button55.BackColor = Color.Red
                        P6 = P6 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button55.BackColor = Color.White
                        ' Clear example: P6 = 192 becomes 64 and the button turns White.
                        P6 = P6 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' This is the last bit of P6. Cases 48 to 55 share this channel expression.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (6 + TBmobile) Mod 8, P6) Else lResult = com_SetDigitalByte(hDevice, (6 + TBmobile) Mod 8, P6)
                    ' Undo: 192 goes back to 64, or 64 goes back to 192.
                    If lResult = 0 Then
                        If Output1Button55.BackColor = Color.White Then
                            Output1Button55.BackColor = Color.Red
                            P6 = P6 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button55.BackColor = Color.White
                            P6 = P6 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (6 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (6 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 192 gives 128, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 192, P6 = 64 and the button is White. P6 becomes 192.
                        If Output1Button55.BackColor = Color.White Then
                            Output1Button55.BackColor = Color.Red
                            P6 = P6 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 64 gives 0 for mask 128. P6 = 192 with a Red button
                        ' becomes 64.
                        If Output1Button55.BackColor = Color.Red Then
                            Output1Button55.BackColor = Color.White
                            P6 = P6 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' First bit of P7, the last port, mask 1. Toggle example: P7 = 0 becomes 1.
            Case 56
                If WorkType = "Reverse" Then
                    ' Bit 0 test on P7 with mask 1: 0 And 1 = 0, so P7 = 0 is set to 1.
                    If (P7 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button56.BackColor = Color.Red
                        P7 = P7 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button56.BackColor = Color.White
                        ' Clear example: P7 = 1 becomes 0 and Output1Button56 turns White.
                        P7 = P7 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' P7 goes to channel (7 + TBmobile) Mod 8: TBmobile = 0 gives 7, 1 wraps to 0,
                    ' and 4 gives 3.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (7 + TBmobile) Mod 8, P7) Else lResult = com_SetDigitalByte(hDevice, (7 + TBmobile) Mod 8, P7)
                    ' Undo touches P7 only: 1 goes back to 0, or 0 goes back to 1.
                    If lResult = 0 Then
                        If Output1Button56.BackColor = Color.White Then
                            Output1Button56.BackColor = Color.Red
                            P7 = P7 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button56.BackColor = Color.White
                            P7 = P7 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (7 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (7 + TBmobile) Mod 8, inData)
                    ' The read uses (7 + TBmobile) Mod 8, the same as the write, so TBmobile = 1
                    ' reads channel 0.
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 255 gives 1, so Output1Button56 shows Red.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 255, P7 = 254 and the button is White. P7 becomes 255.
                        If Output1Button56.BackColor = Color.White Then
                            Output1Button56.BackColor = Color.Red
                            P7 = P7 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 254 gives 0 for mask 1. P7 = 255 with a Red button
                        ' becomes 254.
                        If Output1Button56.BackColor = Color.Red Then
                            Output1Button56.BackColor = Color.White
                            P7 = P7 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 1 of P7, mask 2. Toggle example with the bit set: P7 = 10 becomes 8.
            Case 57
                If WorkType = "Reverse" Then
                    ' Bit 1 test on P7 with mask 2: 10 And 2 = 2, so P7 = 10 goes to the clear
                    ' branch and becomes 8.
                    If (P7 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button57.BackColor = Color.Red
                        ' Set example: P7 = 8 becomes 10 and the button turns Red.
                        P7 = P7 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button57.BackColor = Color.White
                        P7 = P7 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 2 gives (7 + 2) Mod 8 = 1 as P7's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (7 + TBmobile) Mod 8, P7) Else lResult = com_SetDigitalByte(hDevice, (7 + TBmobile) Mod 8, P7)
                    ' Undo: a refused clear puts 8 back to 10 and the button back to Red.
                    If lResult = 0 Then
                        If Output1Button57.BackColor = Color.White Then
                            Output1Button57.BackColor = Color.Red
                            P7 = P7 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button57.BackColor = Color.White
                            P7 = P7 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (7 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (7 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 2 gives 2, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 2, P7 = 0 and the button is White. P7 becomes 2.
                        If Output1Button57.BackColor = Color.White Then
                            Output1Button57.BackColor = Color.Red
                            P7 = P7 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 8 gives 0 for mask 2. P7 = 10 with a Red button
                        ' becomes 8.
                        If Output1Button57.BackColor = Color.Red Then
                            Output1Button57.BackColor = Color.White
                            P7 = P7 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 2 of P7, mask 4. Toggle example: P7 = 8 becomes 12.
            Case 58
                If WorkType = "Reverse" Then
                    ' Bit 2 test on P7 with mask 4: 8 And 4 = 0, so P7 = 8 is set to 12.
                    If (P7 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button58.BackColor = Color.Red
                        P7 = P7 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button58.BackColor = Color.White
                        ' Clear example: P7 = 12 becomes 8 and the button turns White.
                        P7 = P7 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 6 gives (7 + 6) Mod 8 = 5 as P7's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (7 + TBmobile) Mod 8, P7) Else lResult = com_SetDigitalByte(hDevice, (7 + TBmobile) Mod 8, P7)
                    ' Undo: 12 goes back to 8, or 8 goes back to 12.
                    If lResult = 0 Then
                        If Output1Button58.BackColor = Color.White Then
                            Output1Button58.BackColor = Color.Red
                            P7 = P7 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button58.BackColor = Color.White
                            P7 = P7 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (7 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (7 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 11 = 8 + 2 + 1 gives 0, so the bit is clear.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 12, P7 = 8 and the button is White. P7 becomes 12.
                        If Output1Button58.BackColor = Color.White Then
                            Output1Button58.BackColor = Color.Red
                            P7 = P7 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 11, P7 = 15 and the button is Red. P7 becomes 11.
                        If Output1Button58.BackColor = Color.Red Then
                            Output1Button58.BackColor = Color.White
                            P7 = P7 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 3 of P7, mask 8. Toggle example: P7 = 4 becomes 12.
            Case 59
                If WorkType = "Reverse" Then
                    ' Bit 3 test on P7 with mask 8: 4 And 8 = 0, so P7 = 4 is set to 12.
                    If (P7 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button59.BackColor = Color.Red
                        P7 = P7 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button59.BackColor = Color.White
                        ' Clear example: P7 = 12 becomes 4 and the button turns White.
                        P7 = P7 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 5 gives (7 + 5) Mod 8 = 4 as P7's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (7 + TBmobile) Mod 8, P7) Else lResult = com_SetDigitalByte(hDevice, (7 + TBmobile) Mod 8, P7)
                    ' Undo: 12 goes back to 4, or 4 goes back to 12.
                    If lResult = 0 Then
                        If Output1Button59.BackColor = Color.White Then
                            Output1Button59.BackColor = Color.Red
                            P7 = P7 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button59.BackColor = Color.White
                            P7 = P7 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (7 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (7 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 8 gives 8, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 8, P7 = 0 and the button is White. P7 becomes 8.
                        If Output1Button59.BackColor = Color.White Then
                            Output1Button59.BackColor = Color.Red
                            P7 = P7 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 4 gives 0 for mask 8. P7 = 12 with a Red button
                        ' becomes 4.
                        If Output1Button59.BackColor = Color.Red Then
                            Output1Button59.BackColor = Color.White
                            P7 = P7 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 4 of P7, mask 16. Toggle example with the bit set: P7 = 17 becomes 1.
            Case 60
                If WorkType = "Reverse" Then
                    ' Bit 4 test on P7 with mask 16: 17 And 16 = 16, so P7 = 17 goes to the clear
                    ' branch and becomes 1.
                    If (P7 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button60.BackColor = Color.Red
                        ' Set example: P7 = 1 becomes 17 and the button turns Red.
                        P7 = P7 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button60.BackColor = Color.White
                        P7 = P7 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 3 gives (7 + 3) Mod 8 = 2 as P7's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (7 + TBmobile) Mod 8, P7) Else lResult = com_SetDigitalByte(hDevice, (7 + TBmobile) Mod 8, P7)
                    ' Undo: a refused clear puts 1 back to 17 and the button back to Red.
                    If lResult = 0 Then
                        If Output1Button60.BackColor = Color.White Then
                            Output1Button60.BackColor = Color.Red
                            P7 = P7 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button60.BackColor = Color.White
                            P7 = P7 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (7 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (7 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 31 gives 16, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 31, P7 = 15 and the button is White. P7 becomes 31.
                        If Output1Button60.BackColor = Color.White Then
                            Output1Button60.BackColor = Color.Red
                            P7 = P7 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 15 gives 0 for mask 16. P7 = 31 with a Red button
                        ' becomes 15.
                        If Output1Button60.BackColor = Color.Red Then
                            Output1Button60.BackColor = Color.White
                            P7 = P7 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 5 of P7, mask 32. Toggle example: P7 = 0 becomes 32.
            Case 61
                If WorkType = "Reverse" Then
                    ' Bit 5 test on P7 with mask 32: 0 And 32 = 0, so P7 = 0 is set to 32.
                    If (P7 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button61.BackColor = Color.Red
                        P7 = P7 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button61.BackColor = Color.White
                        ' Clear example: P7 = 32 becomes 0 and the button turns White.
                        P7 = P7 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 7 gives (7 + 7) Mod 8 = 6 as P7's channel.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (7 + TBmobile) Mod 8, P7) Else lResult = com_SetDigitalByte(hDevice, (7 + TBmobile) Mod 8, P7)
                    ' Undo: 32 goes back to 0, or 0 goes back to 32.
                    If lResult = 0 Then
                        If Output1Button61.BackColor = Color.White Then
                            Output1Button61.BackColor = Color.Red
                            P7 = P7 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button61.BackColor = Color.White
                            P7 = P7 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (7 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (7 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 31 gives 31 And 32 = 0, so the bit is clear.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 32, P7 = 0 and the button is White. P7 becomes 32.
                        If Output1Button61.BackColor = Color.White Then
                            Output1Button61.BackColor = Color.Red
                            P7 = P7 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 31, P7 = 63 and the button is Red. P7 becomes 31.
                        If Output1Button61.BackColor = Color.Red Then
                            Output1Button61.BackColor = Color.White
                            P7 = P7 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 6 of P7, mask 64. Toggle example with the bit set: P7 = 64 becomes 0.
            Case 62
                If WorkType = "Reverse" Then
                    ' Bit 6 test on P7 with mask 64: 64 And 64 = 64, so P7 = 64 goes to the clear
                    ' branch and becomes 0.
                    If (P7 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button62.BackColor = Color.Red
                        ' Set example: P7 = 0 becomes 64 and the button turns Red.
                        P7 = P7 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button62.BackColor = Color.White
                        P7 = P7 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' TBmobile = 8 gives (7 + 8) Mod 8 = 7, the same channel as TBmobile = 0.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (7 + TBmobile) Mod 8, P7) Else lResult = com_SetDigitalByte(hDevice, (7 + TBmobile) Mod 8, P7)
                    ' Undo: a refused clear puts 0 back to 64 and the button back to Red.
                    If lResult = 0 Then
                        If Output1Button62.BackColor = Color.White Then
                            Output1Button62.BackColor = Color.Red
                            P7 = P7 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button62.BackColor = Color.White
                            P7 = P7 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (7 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (7 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 127 gives 64, so the bit is set.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 127, P7 = 63 and the button is White. P7 becomes 127.
                        If Output1Button62.BackColor = Color.White Then
                            Output1Button62.BackColor = Color.Red
                            P7 = P7 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 63 gives 0 for mask 64. P7 = 127 with a Red button
                        ' becomes 63.
                        If Output1Button62.BackColor = Color.Red Then
                            Output1Button62.BackColor = Color.White
                            P7 = P7 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

            ' Bit 7 of P7, mask 128, the last of the 64 bits. Toggle example with the bit set: P7
            ' = 255 becomes 127.
            Case 63
                If WorkType = "Reverse" Then
                    ' Bit 7 test on P7 with mask 128: 255 And 128 = 128, so P7 = 255 goes to the
                    ' clear branch and becomes 127.
                    If (P7 And Math.Pow(2, changebit Mod 8)) = 0 Then
                        Output1Button63.BackColor = Color.Red
                        ' Set example: P7 = 127 becomes 255 and the button turns Red.
                        P7 = P7 + Math.Pow(2, changebit Mod 8)
                    Else
                        Output1Button63.BackColor = Color.White
                        P7 = P7 - Math.Pow(2, changebit Mod 8)
                    End If
                    ' This is the last write in the Select. Cases 56 to 63 all send P7 through
                    ' this channel expression.
                    If USBRadioButton.Checked = True Then lResult = hid_SetDigitalByte(hDevice, (7 + TBmobile) Mod 8, P7) Else lResult = com_SetDigitalByte(hDevice, (7 + TBmobile) Mod 8, P7)
                    ' Undo: a refused clear puts 127 back to 255 and the button back to Red, so P7
                    ' stays at the last byte sent with success.
                    If lResult = 0 Then
                        If Output1Button63.BackColor = Color.White Then
                            Output1Button63.BackColor = Color.Red
                            P7 = P7 + Math.Pow(2, changebit Mod 8)
                        Else
                            Output1Button63.BackColor = Color.White
                            P7 = P7 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                ElseIf WorkType = "CorrectType" Then
                    If USBRadioButton.Checked = True Then lResult = hid_GetDigitalByte(hDevice, (7 + TBmobile) Mod 8, inData) Else lResult = com_GetDigitalByte(hDevice, (7 + TBmobile) Mod 8, inData)
                    If lResult = 0 Then Exit Select
                    ' Read example: inData = 128 gives 128, so the bit is set and Output1Button63
                    ' shows Red.
                    tempresult = inData And (Math.Pow(2, changebit Mod 8))
                    If (inData And Math.Pow(2, changebit Mod 8)) <> 0 Then
                        ' Example: inData = 128, P7 = 0 and the button is White. P7 becomes 128.
                        If Output1Button63.BackColor = Color.White Then
                            Output1Button63.BackColor = Color.Red
                            P7 = P7 + Math.Pow(2, changebit Mod 8)
                        End If
                    Else
                        ' Example: inData = 127, P7 = 255 and the button is Red. P7 becomes 127.
                        If Output1Button63.BackColor = Color.Red Then
                            Output1Button63.BackColor = Color.White
                            P7 = P7 - Math.Pow(2, changebit Mod 8)
                        End If
                    End If
                End If

        End Select
        ' The return value is chosen here. When lResult compares equal to True, tempresult is
        ' returned: on the sync path it is 0 or the bit's weight, and on the toggle path it is
        ' still 1. If lResult is numeric, VB compares it with -1 here, so a call result of 1 does
        ' not take this branch.
        If lResult = True Then
            ' Example: case 3 with inData = 9 makes tempresult 9 And 8 = 8, so 8 comes back when
            ' lResult matched True. After a failed read, tempresult is still 1, but lResult is 0
            ' and does not reach this line.
            Return tempresult
        End If
        ' In every other case lResult itself is returned: 0 after a failed read or write,
        ' otherwise the value the last call reported. The declaration gives no return type, so
        ' callers receive the value as Object.
        Return lResult
    End Function
End Class
