Imports System.ComponentModel.Design
Imports MeasurementComputingZENLARIX.Win32api
Imports Microsoft.Win32.SafeHandles

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "DIO控制"

    Public Function DIO_Work(ByVal changebit As Integer, ByVal WorkType As String)
        ' Reverse never reassigns status, so a successful toggle returns this 1. Only a
        ' CorrectType read that succeeds replaces it, and then with the masked bit value rather
        ' than a flag.
        Dim status As Integer = 1
        ' The label shows both port bytes as they stood on entry, before this call changes them.
        ' Chr(13) and Chr(10) form a carriage return and line feed, which puts the two values on
        ' separate lines.
        Label9.Text = "IO0 = " & IO0 & Chr(13) & Chr(10) & "IO1 = " & IO1
        If DIOoutput1.Checked = True Then
            Select Case changebit
                Case 0
                    ' Only the two exact WorkType strings, "Reverse" and "CorrectType", do
                    ' anything. Any other text runs neither branch, so the line, its box and IO0
                    ' stay unchanged.
                    If WorkType = "Reverse" Then
                        If DIO0.BackColor = Color.White Then
                            DIO0.BackColor = Color.Red
                            ' The indicator colour is the record of the bit: Red means set, White
                            ' means clear. The mask is added only when the box is White and
                            ' subtracted only when it is Red. So a bit is never counted twice, as
                            ' long as colour and byte started in step. Every branch below keeps
                            ' that pairing.
                            IO0 = IO0 + (2 ^ (changebit Mod 8))
                        Else
                            ' The box was Red, so bit 0 is counted in IO0 and subtracting mask 1
                            ' clears it. For example, IO0 = 5 (bits 0 and 2 set) becomes 4.
                            DIO0.BackColor = Color.White
                            IO0 = IO0 - (2 ^ (changebit Mod 8))
                        End If
                        ' The radio button picks the transport at each call. Both paths take the
                        ' same handle, port address and byte.
                        If USBRadioButton.Checked Then
                            ' The whole port byte is written, not a single bit. IO0 must already
                            ' hold the new value here, so the flip above has to come before the
                            ' write.
                            lResult = hid_SetDigitalByte(hDevice, 0 + TBIOChannel, IO0)
                        Else
                            ' The serial routine gets the same arguments as the USB one. After the
                            ' call, only lResult is examined, so the rest of the branch works the
                            ' same for either transport.
                            lResult = com_SetDigitalByte(hDevice, 0 + TBIOChannel, IO0)
                        End If
                        ' A True result keeps the new state, so only the Else branch does
                        ' anything.
                        If lResult = True Then
                        Else
                            ' The write failed. The same colour test runs again, which undoes the
                            ' flip just made. The indicator and IO0 go back to what they were on
                            ' entry, so the screen does not show a state the device never took.
                            If DIO0.BackColor = Color.White Then
                                DIO0.BackColor = Color.Red
                                IO0 = IO0 + (2 ^ (changebit Mod 8))
                            Else
                                DIO0.BackColor = Color.White
                                IO0 = IO0 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    ElseIf WorkType = "CorrectType" Then
                        If USBRadioButton.Checked Then
                            ' The read fills inData with the whole port byte. It uses the same
                            ' transport choice and port address as the write, and only this line's
                            ' bit is examined below.
                            lResult = hid_GetDigitalByte(hDevice, 0 + TBIOChannel, inData)
                        Else
                            lResult = com_GetDigitalByte(hDevice, 0 + TBIOChannel, inData)
                        End If
                        ' A failed read leaves the Select at once, before status, the box or IO0
                        ' can change. Because lResult is then False, the function returns lResult
                        ' and not status.
                        If lResult = False Then Exit Select
                        status = inData And (2 ^ (changebit Mod 8))
                        ' Any nonzero result of the And counts as True, so this test holds exactly
                        ' when the line's bit is set in the byte read back.
                        If (inData And (2 ^ (changebit Mod 8))) Then
                            ' Colour and byte change only when they disagree with the device. A
                            ' second CorrectType call in a row therefore adds or removes nothing.
                            If DIO0.BackColor = Color.White Then
                                DIO0.BackColor = Color.Red
                                IO0 = IO0 + (2 ^ (changebit Mod 8))
                            End If
                        Else
                            ' A clear bit on the device changes a Red box to White and removes the
                            ' mask. A White box already matches a clear bit, so in that case
                            ' nothing is touched.
                            If DIO0.BackColor = Color.Red Then
                                DIO0.BackColor = Color.White
                                IO0 = IO0 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    End If
                Case 1
                    If WorkType = "Reverse" Then
                        If DIO1.BackColor = Color.White Then
                            DIO1.BackColor = Color.Red
                            ' For example, IO0 = 5 with DIO1 White: adding mask 2 gives 7, and
                            ' that whole byte is written to the port at 0 + TBIOChannel.
                            IO0 = IO0 + (2 ^ (changebit Mod 8))
                        Else
                            DIO1.BackColor = Color.White
                            IO0 = IO0 - (2 ^ (changebit Mod 8))
                        End If
                        If USBRadioButton.Checked Then
                            lResult = hid_SetDigitalByte(hDevice, 0 + TBIOChannel, IO0)
                        Else
                            lResult = com_SetDigitalByte(hDevice, 0 + TBIOChannel, IO0)
                        End If
                        If lResult = True Then
                        Else
                            ' The undo test reads the colour that was just set, not the one on
                            ' entry. After White became Red it finds Red and subtracts mask 2, so
                            ' IO0 goes from 7 back to 5 and DIO1 is White again.
                            If DIO1.BackColor = Color.White Then
                                DIO1.BackColor = Color.Red
                                IO0 = IO0 + (2 ^ (changebit Mod 8))
                            Else
                                DIO1.BackColor = Color.White
                                IO0 = IO0 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    ElseIf WorkType = "CorrectType" Then
                        If USBRadioButton.Checked Then
                            lResult = hid_GetDigitalByte(hDevice, 0 + TBIOChannel, inData)
                        Else
                            lResult = com_GetDigitalByte(hDevice, 0 + TBIOChannel, inData)
                        End If
                        ' As in every case, this early exit means the caller receives the False
                        ' read result, and the cached byte and box keep their previous state.
                        If lResult = False Then Exit Select
                        status = inData And (2 ^ (changebit Mod 8))
                        If (inData And (2 ^ (changebit Mod 8))) Then
                            If DIO1.BackColor = Color.White Then
                                DIO1.BackColor = Color.Red
                                IO0 = IO0 + (2 ^ (changebit Mod 8))
                            End If
                        Else
                            If DIO1.BackColor = Color.Red Then
                                DIO1.BackColor = Color.White
                                IO0 = IO0 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    End If
                Case 2
                    If WorkType = "Reverse" Then
                        If DIO2.BackColor = Color.White Then
                            DIO2.BackColor = Color.Red
                            ' For example, IO0 = 3 with DIO2 White: adding 4 gives 7, which sets
                            ' bit 2 alongside bits 0 and 1.
                            IO0 = IO0 + (2 ^ (changebit Mod 8))
                        Else
                            DIO2.BackColor = Color.White
                            IO0 = IO0 - (2 ^ (changebit Mod 8))
                        End If
                        If USBRadioButton.Checked Then
                            lResult = hid_SetDigitalByte(hDevice, 0 + TBIOChannel, IO0)
                        Else
                            lResult = com_SetDigitalByte(hDevice, 0 + TBIOChannel, IO0)
                        End If
                        ' The new bit stays in IO0 only when the write returns True. Otherwise the
                        ' block below takes it out again.
                        If lResult = True Then
                        Else
                            If DIO2.BackColor = Color.White Then
                                DIO2.BackColor = Color.Red
                                IO0 = IO0 + (2 ^ (changebit Mod 8))
                            Else
                                DIO2.BackColor = Color.White
                                IO0 = IO0 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    ElseIf WorkType = "CorrectType" Then
                        If USBRadioButton.Checked Then
                            lResult = hid_GetDigitalByte(hDevice, 0 + TBIOChannel, inData)
                        Else
                            lResult = com_GetDigitalByte(hDevice, 0 + TBIOChannel, inData)
                        End If
                        If lResult = False Then Exit Select
                        status = inData And (2 ^ (changebit Mod 8))
                        If (inData And (2 ^ (changebit Mod 8))) Then
                            If DIO2.BackColor = Color.White Then
                                DIO2.BackColor = Color.Red
                                IO0 = IO0 + (2 ^ (changebit Mod 8))
                            End If
                        Else
                            If DIO2.BackColor = Color.Red Then
                                DIO2.BackColor = Color.White
                                IO0 = IO0 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    End If
                Case 3
                    If WorkType = "Reverse" Then
                        If DIO3.BackColor = Color.White Then
                            DIO3.BackColor = Color.Red
                            IO0 = IO0 + (2 ^ (changebit Mod 8))
                        Else
                            DIO3.BackColor = Color.White
                            IO0 = IO0 - (2 ^ (changebit Mod 8))
                        End If
                        If USBRadioButton.Checked Then
                            lResult = hid_SetDigitalByte(hDevice, 0 + TBIOChannel, IO0)
                        Else
                            lResult = com_SetDigitalByte(hDevice, 0 + TBIOChannel, IO0)
                        End If
                        If lResult = True Then
                        Else
                            If DIO3.BackColor = Color.White Then
                                DIO3.BackColor = Color.Red
                                IO0 = IO0 + (2 ^ (changebit Mod 8))
                            Else
                                DIO3.BackColor = Color.White
                                IO0 = IO0 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    ElseIf WorkType = "CorrectType" Then
                        If USBRadioButton.Checked Then
                            lResult = hid_GetDigitalByte(hDevice, 0 + TBIOChannel, inData)
                        Else
                            lResult = com_GetDigitalByte(hDevice, 0 + TBIOChannel, inData)
                        End If
                        If lResult = False Then Exit Select
                        status = inData And (2 ^ (changebit Mod 8))
                        If (inData And (2 ^ (changebit Mod 8))) Then
                            If DIO3.BackColor = Color.White Then
                                DIO3.BackColor = Color.Red
                                IO0 = IO0 + (2 ^ (changebit Mod 8))
                            End If
                        Else
                            If DIO3.BackColor = Color.Red Then
                                DIO3.BackColor = Color.White
                                IO0 = IO0 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    End If
                Case 4
                    If WorkType = "Reverse" Then
                        If DIO4.BackColor = Color.White Then
                            DIO4.BackColor = Color.Red
                            IO0 = IO0 + (2 ^ (changebit Mod 8))
                        Else
                            DIO4.BackColor = Color.White
                            IO0 = IO0 - (2 ^ (changebit Mod 8))
                        End If
                        If USBRadioButton.Checked Then
                            lResult = hid_SetDigitalByte(hDevice, 0 + TBIOChannel, IO0)
                        Else
                            lResult = com_SetDigitalByte(hDevice, 0 + TBIOChannel, IO0)
                        End If
                        If lResult = True Then
                        Else
                            If DIO4.BackColor = Color.White Then
                                DIO4.BackColor = Color.Red
                                IO0 = IO0 + (2 ^ (changebit Mod 8))
                            Else
                                DIO4.BackColor = Color.White
                                IO0 = IO0 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    ElseIf WorkType = "CorrectType" Then
                        If USBRadioButton.Checked Then
                            lResult = hid_GetDigitalByte(hDevice, 0 + TBIOChannel, inData)
                        Else
                            lResult = com_GetDigitalByte(hDevice, 0 + TBIOChannel, inData)
                        End If
                        ' For this line the early exit happens before the mask is taken, so IO0
                        ' keeps bit 4 exactly as it was.
                        If lResult = False Then Exit Select
                        ' For example, inData = 15. 15 And 16 = 0, so status becomes 0: a Red DIO4
                        ' turns White and 16 is removed from IO0, and the call returns 0.
                        status = inData And (2 ^ (changebit Mod 8))
                        If (inData And (2 ^ (changebit Mod 8))) Then
                            If DIO4.BackColor = Color.White Then
                                DIO4.BackColor = Color.Red
                                IO0 = IO0 + (2 ^ (changebit Mod 8))
                            End If
                        Else
                            If DIO4.BackColor = Color.Red Then
                                DIO4.BackColor = Color.White
                                IO0 = IO0 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    End If
                Case 5
                    If WorkType = "Reverse" Then
                        If DIO5.BackColor = Color.White Then
                            DIO5.BackColor = Color.Red
                            ' For example, IO0 = 24 with DIO5 White: adding 32 gives 56.
                            IO0 = IO0 + (2 ^ (changebit Mod 8))
                        Else
                            DIO5.BackColor = Color.White
                            IO0 = IO0 - (2 ^ (changebit Mod 8))
                        End If
                        If USBRadioButton.Checked Then
                            lResult = hid_SetDigitalByte(hDevice, 0 + TBIOChannel, IO0)
                        Else
                            lResult = com_SetDigitalByte(hDevice, 0 + TBIOChannel, IO0)
                        End If
                        If lResult = True Then
                        Else
                            If DIO5.BackColor = Color.White Then
                                DIO5.BackColor = Color.Red
                                IO0 = IO0 + (2 ^ (changebit Mod 8))
                            Else
                                DIO5.BackColor = Color.White
                                IO0 = IO0 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    ElseIf WorkType = "CorrectType" Then
                        If USBRadioButton.Checked Then
                            lResult = hid_GetDigitalByte(hDevice, 0 + TBIOChannel, inData)
                        Else
                            lResult = com_GetDigitalByte(hDevice, 0 + TBIOChannel, inData)
                        End If
                        If lResult = False Then Exit Select
                        ' When bit 5 is set in the byte read back, status here is 32.
                        status = inData And (2 ^ (changebit Mod 8))
                        If (inData And (2 ^ (changebit Mod 8))) Then
                            If DIO5.BackColor = Color.White Then
                                DIO5.BackColor = Color.Red
                                IO0 = IO0 + (2 ^ (changebit Mod 8))
                            End If
                        Else
                            If DIO5.BackColor = Color.Red Then
                                DIO5.BackColor = Color.White
                                IO0 = IO0 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    End If
                Case 6
                    If WorkType = "Reverse" Then
                        If DIO6.BackColor = Color.White Then
                            DIO6.BackColor = Color.Red
                            ' For example, IO0 = 56 with DIO6 White: adding 64 gives 120.
                            IO0 = IO0 + (2 ^ (changebit Mod 8))
                        Else
                            DIO6.BackColor = Color.White
                            IO0 = IO0 - (2 ^ (changebit Mod 8))
                        End If
                        If USBRadioButton.Checked Then
                            lResult = hid_SetDigitalByte(hDevice, 0 + TBIOChannel, IO0)
                        Else
                            lResult = com_SetDigitalByte(hDevice, 0 + TBIOChannel, IO0)
                        End If
                        If lResult = True Then
                        Else
                            If DIO6.BackColor = Color.White Then
                                DIO6.BackColor = Color.Red
                                IO0 = IO0 + (2 ^ (changebit Mod 8))
                            Else
                                DIO6.BackColor = Color.White
                                IO0 = IO0 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    ElseIf WorkType = "CorrectType" Then
                        If USBRadioButton.Checked Then
                            lResult = hid_GetDigitalByte(hDevice, 0 + TBIOChannel, inData)
                        Else
                            lResult = com_GetDigitalByte(hDevice, 0 + TBIOChannel, inData)
                        End If
                        If lResult = False Then Exit Select
                        ' For example, inData = 64: 64 And 64 = 64, so status is 64 and DIO6 is
                        ' made Red if it was White.
                        status = inData And (2 ^ (changebit Mod 8))
                        If (inData And (2 ^ (changebit Mod 8))) Then
                            If DIO6.BackColor = Color.White Then
                                DIO6.BackColor = Color.Red
                                IO0 = IO0 + (2 ^ (changebit Mod 8))
                            End If
                        Else
                            If DIO6.BackColor = Color.Red Then
                                DIO6.BackColor = Color.White
                                IO0 = IO0 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    End If
                Case 7
                    If WorkType = "Reverse" Then
                        If DIO7.BackColor = Color.White Then
                            DIO7.BackColor = Color.Red
                            IO0 = IO0 + (2 ^ (changebit Mod 8))
                        Else
                            DIO7.BackColor = Color.White
                            IO0 = IO0 - (2 ^ (changebit Mod 8))
                        End If
                        If USBRadioButton.Checked Then
                            lResult = hid_SetDigitalByte(hDevice, 0 + TBIOChannel, IO0)
                        Else
                            lResult = com_SetDigitalByte(hDevice, 0 + TBIOChannel, IO0)
                        End If
                        ' A True result here means the byte just sent to the port equals IO0 as it
                        ' now stands.
                        If lResult = True Then
                        Else
                            If DIO7.BackColor = Color.White Then
                                DIO7.BackColor = Color.Red
                                IO0 = IO0 + (2 ^ (changebit Mod 8))
                            Else
                                DIO7.BackColor = Color.White
                                IO0 = IO0 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    ElseIf WorkType = "CorrectType" Then
                        If USBRadioButton.Checked Then
                            lResult = hid_GetDigitalByte(hDevice, 0 + TBIOChannel, inData)
                        Else
                            lResult = com_GetDigitalByte(hDevice, 0 + TBIOChannel, inData)
                        End If
                        If lResult = False Then Exit Select
                        ' When bit 7 is set in the byte read back, status for this line is 128.
                        status = inData And (2 ^ (changebit Mod 8))
                        If (inData And (2 ^ (changebit Mod 8))) Then
                            If DIO7.BackColor = Color.White Then
                                DIO7.BackColor = Color.Red
                                IO0 = IO0 + (2 ^ (changebit Mod 8))
                            End If
                        Else
                            If DIO7.BackColor = Color.Red Then
                                DIO7.BackColor = Color.White
                                IO0 = IO0 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    End If
            End Select
        End If
        If DIOoutput2.Checked = True Then

            ' A changebit below 8 matches no case here, and one of 8 or more matches none in the
            ' first group. So each call touches at most one port, and a value outside 0 to 15
            ' touches none.
            Select Case changebit
                Case 8
                    If WorkType = "Reverse" Then
                        If DIO8.BackColor = Color.White Then
                            DIO8.BackColor = Color.Red
                            IO1 = IO1 + (2 ^ (changebit Mod 8))
                        Else
                            DIO8.BackColor = Color.White
                            IO1 = IO1 - (2 ^ (changebit Mod 8))
                        End If
                        If USBRadioButton.Checked Then
                            ' This write sends IO1, so a failure below restores both DIO8 and IO1.
                            ' IO0 is untouched.
                            lResult = hid_SetDigitalByte(hDevice, 1 + TBIOChannel, IO1)
                        Else
                            lResult = com_SetDigitalByte(hDevice, 1 + TBIOChannel, IO1)
                        End If
                        ' As in the first group, a True result keeps the new colour and IO1 value,
                        ' and only a failure undoes them.
                        If lResult = True Then
                        Else
                            If DIO8.BackColor = Color.White Then
                                DIO8.BackColor = Color.Red
                                IO1 = IO1 + (2 ^ (changebit Mod 8))
                            Else
                                DIO8.BackColor = Color.White
                                IO1 = IO1 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    ElseIf WorkType = "CorrectType" Then
                        If USBRadioButton.Checked Then
                            lResult = hid_GetDigitalByte(hDevice, 1 + TBIOChannel, inData)
                        Else
                            lResult = com_GetDigitalByte(hDevice, 1 + TBIOChannel, inData)
                        End If
                        ' A failed read here also exits before IO1 or DIO8 can change, and the
                        ' call then returns the False result.
                        If lResult = False Then Exit Select
                        status = inData And (2 ^ (changebit Mod 8))
                        If (inData And (2 ^ (changebit Mod 8))) Then
                            If DIO8.BackColor = Color.White Then
                                DIO8.BackColor = Color.Red
                                IO1 = IO1 + (2 ^ (changebit Mod 8))
                            End If
                        Else
                            If DIO8.BackColor = Color.Red Then
                                DIO8.BackColor = Color.White
                                IO1 = IO1 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    End If
                Case 9
                    If WorkType = "Reverse" Then
                        If DIO9.BackColor = Color.White Then
                            DIO9.BackColor = Color.Red
                            ' For example, IO1 = 1 with DIO9 White: adding 2 gives 3, and 3 is
                            ' written to the second port.
                            IO1 = IO1 + (2 ^ (changebit Mod 8))
                        Else
                            DIO9.BackColor = Color.White
                            IO1 = IO1 - (2 ^ (changebit Mod 8))
                        End If
                        If USBRadioButton.Checked Then
                            lResult = hid_SetDigitalByte(hDevice, 1 + TBIOChannel, IO1)
                        Else
                            lResult = com_SetDigitalByte(hDevice, 1 + TBIOChannel, IO1)
                        End If
                        If lResult = True Then
                        Else
                            If DIO9.BackColor = Color.White Then
                                DIO9.BackColor = Color.Red
                                IO1 = IO1 + (2 ^ (changebit Mod 8))
                            Else
                                DIO9.BackColor = Color.White
                                IO1 = IO1 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    ElseIf WorkType = "CorrectType" Then
                        If USBRadioButton.Checked Then
                            lResult = hid_GetDigitalByte(hDevice, 1 + TBIOChannel, inData)
                        Else
                            lResult = com_GetDigitalByte(hDevice, 1 + TBIOChannel, inData)
                        End If
                        If lResult = False Then Exit Select
                        status = inData And (2 ^ (changebit Mod 8))
                        If (inData And (2 ^ (changebit Mod 8))) Then
                            If DIO9.BackColor = Color.White Then
                                DIO9.BackColor = Color.Red
                                IO1 = IO1 + (2 ^ (changebit Mod 8))
                            End If
                        Else
                            If DIO9.BackColor = Color.Red Then
                                DIO9.BackColor = Color.White
                                IO1 = IO1 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    End If
                Case 10
                    If WorkType = "Reverse" Then
                        If DIO10.BackColor = Color.White Then
                            DIO10.BackColor = Color.Red
                            ' For example, IO1 = 3 with DIO10 White: adding 4 gives 7.
                            IO1 = IO1 + (2 ^ (changebit Mod 8))
                        Else
                            DIO10.BackColor = Color.White
                            IO1 = IO1 - (2 ^ (changebit Mod 8))
                        End If
                        If USBRadioButton.Checked Then
                            lResult = hid_SetDigitalByte(hDevice, 1 + TBIOChannel, IO1)
                        Else
                            lResult = com_SetDigitalByte(hDevice, 1 + TBIOChannel, IO1)
                        End If
                        If lResult = True Then
                        Else
                            If DIO10.BackColor = Color.White Then
                                DIO10.BackColor = Color.Red
                                IO1 = IO1 + (2 ^ (changebit Mod 8))
                            Else
                                DIO10.BackColor = Color.White
                                IO1 = IO1 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    ElseIf WorkType = "CorrectType" Then
                        If USBRadioButton.Checked Then
                            lResult = hid_GetDigitalByte(hDevice, 1 + TBIOChannel, inData)
                        Else
                            lResult = com_GetDigitalByte(hDevice, 1 + TBIOChannel, inData)
                        End If
                        If lResult = False Then Exit Select
                        status = inData And (2 ^ (changebit Mod 8))
                        If (inData And (2 ^ (changebit Mod 8))) Then
                            If DIO10.BackColor = Color.White Then
                                DIO10.BackColor = Color.Red
                                IO1 = IO1 + (2 ^ (changebit Mod 8))
                            End If
                        Else
                            If DIO10.BackColor = Color.Red Then
                                DIO10.BackColor = Color.White
                                IO1 = IO1 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    End If
                Case 11
                    If WorkType = "Reverse" Then
                        If DIO11.BackColor = Color.White Then
                            DIO11.BackColor = Color.Red
                            ' For example, IO1 = 7 with DIO11 White: adding 8 gives 15.
                            IO1 = IO1 + (2 ^ (changebit Mod 8))
                        Else
                            DIO11.BackColor = Color.White
                            IO1 = IO1 - (2 ^ (changebit Mod 8))
                        End If
                        If USBRadioButton.Checked Then
                            lResult = hid_SetDigitalByte(hDevice, 1 + TBIOChannel, IO1)
                        Else
                            lResult = com_SetDigitalByte(hDevice, 1 + TBIOChannel, IO1)
                        End If
                        If lResult = True Then
                        Else
                            If DIO11.BackColor = Color.White Then
                                DIO11.BackColor = Color.Red
                                IO1 = IO1 + (2 ^ (changebit Mod 8))
                            Else
                                DIO11.BackColor = Color.White
                                IO1 = IO1 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    ElseIf WorkType = "CorrectType" Then
                        If USBRadioButton.Checked Then
                            lResult = hid_GetDigitalByte(hDevice, 1 + TBIOChannel, inData)
                        Else
                            lResult = com_GetDigitalByte(hDevice, 1 + TBIOChannel, inData)
                        End If
                        If lResult = False Then Exit Select
                        status = inData And (2 ^ (changebit Mod 8))
                        If (inData And (2 ^ (changebit Mod 8))) Then
                            If DIO11.BackColor = Color.White Then
                                DIO11.BackColor = Color.Red
                                IO1 = IO1 + (2 ^ (changebit Mod 8))
                            End If
                        Else
                            If DIO11.BackColor = Color.Red Then
                                DIO11.BackColor = Color.White
                                IO1 = IO1 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    End If
                Case 12
                    If WorkType = "Reverse" Then
                        If DIO12.BackColor = Color.White Then
                            DIO12.BackColor = Color.Red
                            ' For example, IO1 = 15 with DIO12 White: adding 16 gives 31.
                            IO1 = IO1 + (2 ^ (changebit Mod 8))
                        Else
                            DIO12.BackColor = Color.White
                            IO1 = IO1 - (2 ^ (changebit Mod 8))
                        End If
                        If USBRadioButton.Checked Then
                            lResult = hid_SetDigitalByte(hDevice, 1 + TBIOChannel, IO1)
                        Else
                            lResult = com_SetDigitalByte(hDevice, 1 + TBIOChannel, IO1)
                        End If
                        If lResult = True Then
                        Else
                            If DIO12.BackColor = Color.White Then
                                DIO12.BackColor = Color.Red
                                IO1 = IO1 + (2 ^ (changebit Mod 8))
                            Else
                                DIO12.BackColor = Color.White
                                IO1 = IO1 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    ElseIf WorkType = "CorrectType" Then
                        If USBRadioButton.Checked Then
                            lResult = hid_GetDigitalByte(hDevice, 1 + TBIOChannel, inData)
                        Else
                            lResult = com_GetDigitalByte(hDevice, 1 + TBIOChannel, inData)
                        End If
                        If lResult = False Then Exit Select
                        ' For example, inData = 31: 31 And 16 = 16, so status is 16 and DIO12 is
                        ' made Red if it was White.
                        status = inData And (2 ^ (changebit Mod 8))
                        If (inData And (2 ^ (changebit Mod 8))) Then
                            If DIO12.BackColor = Color.White Then
                                DIO12.BackColor = Color.Red
                                IO1 = IO1 + (2 ^ (changebit Mod 8))
                            End If
                        Else
                            If DIO12.BackColor = Color.Red Then
                                DIO12.BackColor = Color.White
                                IO1 = IO1 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    End If
                Case 13
                    If WorkType = "Reverse" Then
                        If DIO13.BackColor = Color.White Then
                            DIO13.BackColor = Color.Red
                            ' For example, IO1 = 31 with DIO13 White: adding 32 gives 63.
                            IO1 = IO1 + (2 ^ (changebit Mod 8))
                        Else
                            DIO13.BackColor = Color.White
                            IO1 = IO1 - (2 ^ (changebit Mod 8))
                        End If
                        If USBRadioButton.Checked Then
                            lResult = hid_SetDigitalByte(hDevice, 1 + TBIOChannel, IO1)
                        Else
                            lResult = com_SetDigitalByte(hDevice, 1 + TBIOChannel, IO1)
                        End If
                        If lResult = True Then
                        Else
                            If DIO13.BackColor = Color.White Then
                                DIO13.BackColor = Color.Red
                                IO1 = IO1 + (2 ^ (changebit Mod 8))
                            Else
                                DIO13.BackColor = Color.White
                                IO1 = IO1 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    ElseIf WorkType = "CorrectType" Then
                        If USBRadioButton.Checked Then
                            lResult = hid_GetDigitalByte(hDevice, 1 + TBIOChannel, inData)
                        Else
                            lResult = com_GetDigitalByte(hDevice, 1 + TBIOChannel, inData)
                        End If
                        If lResult = False Then Exit Select
                        ' For example, inData = 0: 0 And 32 = 0, so status becomes 0 and a Red
                        ' DIO13 turns White, removing 32 from IO1.
                        status = inData And (2 ^ (changebit Mod 8))
                        If (inData And (2 ^ (changebit Mod 8))) Then
                            If DIO13.BackColor = Color.White Then
                                DIO13.BackColor = Color.Red
                                IO1 = IO1 + (2 ^ (changebit Mod 8))
                            End If
                        Else
                            If DIO13.BackColor = Color.Red Then
                                DIO13.BackColor = Color.White
                                IO1 = IO1 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    End If
                Case 14
                    If WorkType = "Reverse" Then
                        If DIO14.BackColor = Color.White Then
                            DIO14.BackColor = Color.Red
                            ' For example, IO1 = 63 with DIO14 White: adding 64 gives 127.
                            IO1 = IO1 + (2 ^ (changebit Mod 8))
                        Else
                            DIO14.BackColor = Color.White
                            IO1 = IO1 - (2 ^ (changebit Mod 8))
                        End If
                        If USBRadioButton.Checked Then
                            lResult = hid_SetDigitalByte(hDevice, 1 + TBIOChannel, IO1)
                        Else
                            lResult = com_SetDigitalByte(hDevice, 1 + TBIOChannel, IO1)
                        End If
                        If lResult = True Then
                        Else
                            If DIO14.BackColor = Color.White Then
                                DIO14.BackColor = Color.Red
                                IO1 = IO1 + (2 ^ (changebit Mod 8))
                            Else
                                DIO14.BackColor = Color.White
                                IO1 = IO1 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    ElseIf WorkType = "CorrectType" Then
                        If USBRadioButton.Checked Then
                            lResult = hid_GetDigitalByte(hDevice, 1 + TBIOChannel, inData)
                        Else
                            lResult = com_GetDigitalByte(hDevice, 1 + TBIOChannel, inData)
                        End If
                        If lResult = False Then Exit Select
                        status = inData And (2 ^ (changebit Mod 8))
                        If (inData And (2 ^ (changebit Mod 8))) Then
                            If DIO14.BackColor = Color.White Then
                                DIO14.BackColor = Color.Red
                                IO1 = IO1 + (2 ^ (changebit Mod 8))
                            End If
                        Else
                            If DIO14.BackColor = Color.Red Then
                                DIO14.BackColor = Color.White
                                IO1 = IO1 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    End If
                Case 15
                    If WorkType = "Reverse" Then
                        If DIO15.BackColor = Color.White Then
                            DIO15.BackColor = Color.Red
                            IO1 = IO1 + (2 ^ (changebit Mod 8))
                        Else
                            DIO15.BackColor = Color.White
                            IO1 = IO1 - (2 ^ (changebit Mod 8))
                        End If
                        If USBRadioButton.Checked Then
                            lResult = hid_SetDigitalByte(hDevice, 1 + TBIOChannel, IO1)
                        Else
                            lResult = com_SetDigitalByte(hDevice, 1 + TBIOChannel, IO1)
                        End If
                        If lResult = True Then
                        Else
                            If DIO15.BackColor = Color.White Then
                                DIO15.BackColor = Color.Red
                                IO1 = IO1 + (2 ^ (changebit Mod 8))
                            Else
                                DIO15.BackColor = Color.White
                                IO1 = IO1 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    ElseIf WorkType = "CorrectType" Then
                        If USBRadioButton.Checked Then
                            lResult = hid_GetDigitalByte(hDevice, 1 + TBIOChannel, inData)
                        Else
                            lResult = com_GetDigitalByte(hDevice, 1 + TBIOChannel, inData)
                        End If
                        If lResult = False Then Exit Select
                        status = inData And (2 ^ (changebit Mod 8))
                        If (inData And (2 ^ (changebit Mod 8))) Then
                            If DIO15.BackColor = Color.White Then
                                DIO15.BackColor = Color.Red
                                IO1 = IO1 + (2 ^ (changebit Mod 8))
                            End If
                        Else
                            If DIO15.BackColor = Color.Red Then
                                DIO15.BackColor = Color.White
                                IO1 = IO1 - (2 ^ (changebit Mod 8))
                            End If
                        End If
                    End If
            End Select
        End If
        ' lResult is not assigned when no case runs, so the outcome then rests on the previous
        ' device call. On success, status is returned: 1 for Reverse, or the masked bit for
        ' CorrectType. Otherwise lResult itself is returned.
        If lResult = True Then
            Return status
        Else
            ' The function has no declared return type. Callers get either the Integer status or
            ' the result of the failed device call, and must allow for both.
            Return lResult
        End If

    End Function
#End Region

End Class
