' Polls and drives a digital/analog I/O device through the hid_* or com_* calls, picking USB HID
' or serial by USBRadioButton. Every call shares the hDevice handle, and hDevice = -1 means no
' device is open. Timers do the work: Timer_P fills the input panel from eight digital bytes,
' Timer_DI colours the DIO indicator boxes from the bits of two channels, and Timer_AD shows eight
' analog readings. Timer_R and Timer_DO step a rolling index through Output1_Work and DIO_Work.
' Changing DeviceType lays out the group boxes for the chosen model, and the buttons push the
' P0–P3 values to the device.
Imports System.IO.Ports
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads digital channels 0–7 into locals on each tick and ignores the return codes, so a
    ''' failed read leaves that local at 0. It then passes all eight to InputGroupBox1_show.
    ''' </summary>
    Private Sub Timer_P_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_P.Tick
        '*P0D
        Dim P0D0 As Integer
        Dim P0D1 As Integer
        Dim P0D2 As Integer
        Dim P0D3 As Integer
        Dim P0D4 As Integer
        Dim P0D5 As Integer
        Dim P0D6 As Integer
        Dim P0D7 As Integer
        ' The same handle is passed to either family of calls, so hDevice must have been opened
        ' with the transport that is currently selected.
        If USBRadioButton.Checked = True Then
            hid_GetDigitalByte(hDevice, 0, P0D0)
            hid_GetDigitalByte(hDevice, 1, P0D1)
            hid_GetDigitalByte(hDevice, 2, P0D2)
            hid_GetDigitalByte(hDevice, 3, P0D3)
            hid_GetDigitalByte(hDevice, 4, P0D4)
            hid_GetDigitalByte(hDevice, 5, P0D5)
            hid_GetDigitalByte(hDevice, 6, P0D6)
            hid_GetDigitalByte(hDevice, 7, P0D7)
        Else
            com_GetDigitalByte(hDevice, 0, P0D0)
            com_GetDigitalByte(hDevice, 1, P0D1)
            com_GetDigitalByte(hDevice, 2, P0D2)
            com_GetDigitalByte(hDevice, 3, P0D3)
            com_GetDigitalByte(hDevice, 4, P0D4)
            com_GetDigitalByte(hDevice, 5, P0D5)
            com_GetDigitalByte(hDevice, 6, P0D6)
            com_GetDigitalByte(hDevice, 7, P0D7)
        End If
        ' For DevType 2 and 4 the order is rotated: channels 2..7 fill the first six arguments and
        ' channels 0,1 fill the last two. For example, the byte read from channel 2 arrives as the
        ' first argument.
        If DevType = 2 Or DevType = 4 Then
            InputGroupBox1_show(P0D2, P0D3, P0D4, P0D5, P0D6, P0D7, P0D0, P0D1)
        Else
            InputGroupBox1_show(P0D0, P0D1, P0D2, P0D3, P0D4, P0D5, P0D6, P0D7)
        End If
    End Sub

    ''' <summary>
    ''' Runs IndustryCorrectWork, then Output1_Work with the current autoRun. Any result other than
    ''' 1 counts as a failure. On failure the handler stops this timer, logs the event, waits one
    ''' second and reopens the device over the selected transport. It then clears P0–P7 and restarts
    ''' the sequence.
    ''' </summary>
    Private Sub Timer_R_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_R.Tick
        '*P0
        IndustryCorrectWork()
        If Not Output1_Work(autoRun, "Reverse") = 1 Then
            Timer_R.Enabled = False
            ' Appends a timestamped line to error.log in the current working directory. The file
            ' is created if it does not exist.
            My.Computer.FileSystem.WriteAllText(".\error.log", Now & " Shutdown" & vbNewLine, True)
            ' Wait pumps window messages, so other handlers can run during this second. Timer_R
            ' was disabled above, so this tick is not entered again meanwhile.
            Wait(1)   '等待1秒
            If USBRadioButton.Checked = True Then
                hDevice = hid_OpenDevice(DevType, DeviceID.Value)
            Else
                hDevice = com_OpenDevice(DevType, DeviceID.Value, COMNumericUpDown.Value)
            End If

            P0 = 0
            P1 = 0
            P2 = 0
            P3 = 0
            P4 = 0
            P5 = 0
            P6 = 0
            P7 = 0
            ' Set to -1 because the increment at the end of this handler turns it into 0, so the
            ' next tick starts the sequence at index 0.
            autoRun = -1
            ' The timer is turned back on only when the open succeeded. After a failed open (-1)
            ' it stays off and the log records the returned value.
            If hDevice <> -1 Then
                Timer_R.Enabled = True
                My.Computer.FileSystem.WriteAllText(".\error.log", Now & " start" & vbNewLine, True)
            Else
                My.Computer.FileSystem.WriteAllText(".\error.log", Now & " Open " & Str(hDevice) & vbNewLine, True)
            End If
        End If

        ' autoRun cycles through 0..autoRunMax inclusive. For example, with autoRunMax = 7, the
        ' value 7 becomes 8 here, fails the test and wraps to 0.
        autoRun += 1
        If autoRun > autoRunMax Then
            autoRun = 0
        End If
    End Sub

    ''' <summary>
    ''' Colours sixteen indicator boxes from two digital channels. It reads only the channels whose
    ''' "input" option is checked, at TBIOChannel and TBIOChannel + 1. A box is red when its bit is
    ''' 1 and white when it is 0.
    ''' </summary>
    Private Sub Timer_DI_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_DI.Tick
        If hDevice = -1 Then
            Exit Sub
        End If

        Dim ioData1 As Integer
        If DIOinput1.Checked = True Then
            If USBRadioButton.Checked = True Then
                lResult = hid_GetDigitalByte(hDevice, TBIOChannel + 0, ioData1)
            Else
                lResult = com_GetDigitalByte(hDevice, TBIOChannel + 0, ioData1)
            End If
            ' lResult is treated as a boolean, so any nonzero return counts as success. A failed
            ' read leaves the colours from the previous tick.
            If lResult Then
                ' Character 0 of the 8-character string is the most significant bit, so it drives
                ' DIO7. For example, ioData1 = 5 gives "00000101", which turns DIO2 and DIO0 red
                ' and the rest white.
                If DECtoBIN(ioData1)(0) = "1" Then
                    DIO7.BackColor = Color.Red
                Else
                    DIO7.BackColor = Color.White
                End If
                If DECtoBIN(ioData1)(1) = "1" Then
                    DIO6.BackColor = Color.Red
                Else
                    DIO6.BackColor = Color.White
                End If
                If DECtoBIN(ioData1)(2) = "1" Then
                    DIO5.BackColor = Color.Red
                Else
                    DIO5.BackColor = Color.White
                End If
                If DECtoBIN(ioData1)(3) = "1" Then
                    DIO4.BackColor = Color.Red
                Else
                    DIO4.BackColor = Color.White
                End If
                If DECtoBIN(ioData1)(4) = "1" Then
                    DIO3.BackColor = Color.Red
                Else
                    DIO3.BackColor = Color.White
                End If
                If DECtoBIN(ioData1)(5) = "1" Then
                    DIO2.BackColor = Color.Red
                Else
                    DIO2.BackColor = Color.White
                End If
                If DECtoBIN(ioData1)(6) = "1" Then
                    DIO1.BackColor = Color.Red
                Else
                    DIO1.BackColor = Color.White
                End If
                If DECtoBIN(ioData1)(7) = "1" Then
                    DIO0.BackColor = Color.Red
                Else
                    DIO0.BackColor = Color.White
                End If
            End If
        End If

        ' The second channel maps to DIO8–DIO15 the same way: character 0 (bit 7) drives DIO15 and
        ' character 7 (bit 0) drives DIO8.
        Dim ioData2 As Integer
        If DIOinput2.Checked = True Then
            If USBRadioButton.Checked = True Then
                lResult = hid_GetDigitalByte(hDevice, TBIOChannel + 1, ioData2)
            Else
                lResult = com_GetDigitalByte(hDevice, TBIOChannel + 1, ioData2)
            End If
            If lResult Then
                If DECtoBIN(ioData2)(0) = "1" Then
                    DIO15.BackColor = Color.Red
                Else
                    DIO15.BackColor = Color.White
                End If
                If DECtoBIN(ioData2)(1) = "1" Then
                    DIO14.BackColor = Color.Red
                Else
                    DIO14.BackColor = Color.White
                End If
                If DECtoBIN(ioData2)(2) = "1" Then
                    DIO13.BackColor = Color.Red
                Else
                    DIO13.BackColor = Color.White
                End If
                If DECtoBIN(ioData2)(3) = "1" Then
                    DIO12.BackColor = Color.Red
                Else
                    DIO12.BackColor = Color.White
                End If
                If DECtoBIN(ioData2)(4) = "1" Then
                    DIO11.BackColor = Color.Red
                Else
                    DIO11.BackColor = Color.White
                End If
                If DECtoBIN(ioData2)(5) = "1" Then
                    DIO10.BackColor = Color.Red
                Else
                    DIO10.BackColor = Color.White
                End If
                If DECtoBIN(ioData2)(6) = "1" Then
                    DIO9.BackColor = Color.Red
                Else
                    DIO9.BackColor = Color.White
                End If
                If DECtoBIN(ioData2)(7) = "1" Then
                    DIO8.BackColor = Color.Red
                Else
                    DIO8.BackColor = Color.White
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the binary digits by repeated division by 2, adding each remainder at the front so
    ''' the most significant bit ends up first. It then left-pads the result to eight characters.
    ''' </summary>
    Public Function DECtoBIN(ByVal Dec As Long) As String
        Dim x As String = ""
        ' Zero and negative inputs skip the loop, so they yield "00000000" after padding.
        While Dec > 0
            x = (Dec Mod 2).ToString & x
            Dec = Dec \ 2
        End While
        ' Only lengths 0–7 are padded. A value above 255 returns nine or more characters, and then
        ' index 0 is no longer bit 7. For example, 10 becomes "1010" and then "00001010".
        Select Case x.Length
            Case 0
                x = "00000000" & x
            Case 1
                x = "0000000" & x
            Case 2
                x = "000000" & x
            Case 3
                x = "00000" & x
            Case 4
                x = "0000" & x
            Case 5
                x = "000" & x
            Case 6
                x = "00" & x
            Case 7
                x = "0" & x
        End Select
        Return x
    End Function

    ''' <summary>
    ''' Busy-waits on the wall clock for the given number of seconds. It calls Application.DoEvents
    ''' on each pass, so the form keeps painting and handling events, including timer ticks and
    ''' clicks.
    ''' </summary>
    Private Sub Wait(ByVal seconds As Long)
        'seconds：执行此函数时所需要等待的时间

        Dim endTime As Date = Date.Now.AddSeconds(seconds)   '获得结束时间

        Do While DateTime.Compare(Date.Now, endTime) < 0            '<0表示未到结束时间
            Application.DoEvents()   '等待期间继续处理窗体消息
        Loop
    End Sub

    ''' <summary>
    ''' Writes the stored P values to device registers for the selected model. Which registers are
    ''' used depends on DevType; for example, model 13 writes P0–P3 to registers 8–11.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' VB does not fall through between cases, so an empty Case such as 2 or 4 does nothing. It
        ' does not share the code of the next case. hid_write is used whichever transport radio
        ' button is checked.
        Select Case DevType
            Case 1
                hid_write(hDevice, 10, P0)
                hid_write(hDevice, 11, P1)
            Case 2
            Case 3
                hid_write(hDevice, 10, P0)
                hid_write(hDevice, 11, P1)
            Case 4
            Case 5
            Case 6
                hid_write(hDevice, 9, P0)
            Case 7
                hid_write(hDevice, 10, P0)
            Case 8
            Case 9
                hid_write(hDevice, 10, P0)
            Case 10
            Case 11
                hid_write(hDevice, 10, P0)
                hid_write(hDevice, 11, P1)
            Case 12
            Case 13
                hid_write(hDevice, 8, P0)
                hid_write(hDevice, 9, P1)
                hid_write(hDevice, 10, P2)
                hid_write(hDevice, 11, P3)
            Case 14
            Case 15
            Case 16
        End Select
    End Sub

    ''' <summary>
    ''' Has no Handles clause. The wired handler with the same text is DIOinput1_CheckedChanged.
    ''' </summary>
    Private Sub DIOinput_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DIOmessage1.Text = "JP9 Short"
    End Sub

    ''' <summary>
    ''' Has no Handles clause. When no device is open it also clears IO0 and whitens DIO0–DIO7.
    ''' </summary>
    Private Sub DIOoutput_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DIOmessage1.Text = "JP9 Open"
        If hDevice = -1 Then
            IO0 = &H0
            DIO0.BackColor = Color.White
            DIO1.BackColor = Color.White
            DIO2.BackColor = Color.White
            DIO3.BackColor = Color.White
            DIO4.BackColor = Color.White
            DIO5.BackColor = Color.White
            DIO6.BackColor = Color.White
            DIO7.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' The same as the handler above, but for the second group: it clears IO1 and whitens
    ''' DIO8–DIO15 when hDevice is -1.
    ''' </summary>
    Private Sub DIOoutput2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DIOmessage2.Text = "JP10 Open"
        If hDevice = -1 Then
            IO1 = &H0
            DIO8.BackColor = Color.White
            DIO9.BackColor = Color.White
            DIO10.BackColor = Color.White
            DIO11.BackColor = Color.White
            DIO12.BackColor = Color.White
            DIO13.BackColor = Color.White
            DIO14.BackColor = Color.White
            DIO15.BackColor = Color.White
        End If
    End Sub

    Private Sub DIOinput2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DIOmessage2.Text = "JP10 Short"
    End Sub

    ''' <summary>
    ''' Sends the stored P values to hid_SetInit in the argument order each model expects. The
    ''' result lands in lResult and is not checked here.
    ''' </summary>
    Private Sub initial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles initial.Click
        Select Case DevType
            ' Model 1 also writes P0 and P1 to registers 10 and 11 before the init call.
            Case 1
                hid_write(hDevice, 10, P0)
                hid_write(hDevice, 11, P1)
                lResult = hid_SetInit(hDevice, P2, P3, P0, P1, False, 0)
            Case 2
            Case 3
                lResult = hid_SetInit(hDevice, P2, P3, P0, P1, False, 0)
            Case 4
            Case 5
            Case 6
                ' Model 6 passes P3 first (P3, P0, P1, P2), whereas model 13 below passes P0–P3 in
                ' natural order.
                lResult = hid_SetInit(hDevice, P3, P0, P1, P2, False, 0)
            Case 7
                lResult = hid_SetInit(hDevice, P2, P3, P0, P1, False, 0)
            Case 8
            Case 9
                lResult = hid_SetInit(hDevice, P2, P3, P0, P1, False, 0)
            Case 10
            Case 11
                lResult = hid_SetInit(hDevice, P2, P3, P0, P1, False, 0)
            Case 12
            Case 13
                lResult = hid_SetInit(hDevice, P0, P1, P2, P3, False, 0)
            Case 14
            Case 15
            Case 16
        End Select
    End Sub

    ''' <summary>
    ''' Routes text to one of the eight ADC labels by port number. A port outside 0–7 throws no
    ''' error; it overwrites the title of GroupBoxAD instead.
    ''' </summary>
    Sub ADC(ByVal port As Integer, ByVal txt As String)
        Select Case port
            Case 0
                ADC0.Text = txt
            Case 1
                ADC1.Text = txt
            Case 2
                ADC2.Text = txt
            Case 3
                ADC3.Text = txt
            Case 4
                ADC4.Text = txt
            Case 5
                ADC5.Text = txt
            Case 6
                ADC6.Text = txt
            Case 7
                ADC7.Text = txt
            Case Else
                GroupBoxAD.Text = "P0D input port Error"
        End Select
    End Sub

    ''' <summary>
    ''' Reads analog channels 0–7 over HID on each tick. A label is updated only when the read
    ''' returns nonzero, so a failed channel keeps its previous text.
    ''' </summary>
    Private Sub Timer_AD_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_AD.Tick
        If hDevice = -1 Then
            Exit Sub
        End If
        Dim analogData As Integer

        For port As Integer = 0 To 7
            If hid_GetAnalogChannel(hDevice, port, analogData) Then
                ' Str puts a leading space before a non-negative number, so 512 is shown as "
                ' 512".
                ADC(port, Str(analogData))
            End If
        Next
    End Sub

    ''' <summary>
    ''' First hides every optional panel, unchecks AutoCheckBox and restores the default visibility
    ''' of the interface controls. Then it sizes and places the group boxes for the selected model.
    ''' Model 5 and any value above 15 keep whatever size and location the boxes already had.
    ''' </summary>
    Private Sub DeviceType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeviceType.SelectedIndexChanged
        IndustryGroupBox.Visible = False
        GroupBoxAD.Visible = False
        LabKitGroupBox.Visible = False
        DIOSet.Visible = False
        DIOGroupBox.Visible = False
        AutoCheckBox.Checked = False
        DIORunGroupBox.Visible = False


        interfaceGroupBox.Visible = True
        DeviceID.Visible = True
        Label2.Visible = True
        DIOmessage1.Visible = True

        ' SelectedIndex is 0-based, so the first list entry is model 1. With nothing selected the
        ' index is -1, the value becomes 0, and no case matches.
        Select Case DeviceType.SelectedIndex + 1
            Case 1
                OutputGroupBox1.Size = New System.Drawing.Size(590, 55)
                InputGroupBox1.Size = New System.Drawing.Size(590, 55)
                OutputGroupBox1.Location = New System.Drawing.Point(18, 245)
                InputGroupBox1.Location = New System.Drawing.Point(18, 320)
            Case 2
                OutputGroupBox1.Size = New System.Drawing.Size(295, 55)
                InputGroupBox1.Size = New System.Drawing.Size(295, 55)
                OutputGroupBox1.Location = New System.Drawing.Point(18, 245)
                InputGroupBox1.Location = New System.Drawing.Point(18, 320)
                GroupBoxAD.Location = New System.Drawing.Point(18, 390)
                GroupBoxAD.Visible = True
                LabKitGroupBox.Location = New System.Drawing.Point(320, 320)
                LabKitGroupBox.Visible = True
                ' Models 2 and 4 force USB and hide the transport choice, because the selection is
                ' fixed for them.
                interfaceGroupBox.Visible = False
                USBRadioButton.Checked = True
            Case 3
                OutputGroupBox1.Size = New System.Drawing.Size(590, 55)
                InputGroupBox1.Size = New System.Drawing.Size(590, 55)
                OutputGroupBox1.Location = New System.Drawing.Point(18, 245)
                InputGroupBox1.Location = New System.Drawing.Point(18, 320)
            Case 4
                OutputGroupBox1.Size = New System.Drawing.Size(295, 55)
                InputGroupBox1.Size = New System.Drawing.Size(295, 55)
                OutputGroupBox1.Location = New System.Drawing.Point(18, 245)
                InputGroupBox1.Location = New System.Drawing.Point(18, 320)
                GroupBoxAD.Location = New System.Drawing.Point(18, 390)
                GroupBoxAD.Visible = True
                USBRadioButton.Checked = True
                interfaceGroupBox.Visible = False
                DeviceID.Visible = False
                Label2.Visible = False
                ' Model 4 also hides the device ID and pins it to 0, so every later open uses ID
                ' 0.
                DeviceID.Value = 0
            Case 5
            Case 6
                OutputGroupBox1.Size = New System.Drawing.Size(295, 55)
                InputGroupBox1.Size = New System.Drawing.Size(295, 55)
                OutputGroupBox1.Location = New System.Drawing.Point(18, 245)
                InputGroupBox1.Location = New System.Drawing.Point(18, 320)
                DIOGroupBox.Location = New System.Drawing.Point(18, 400)
                DIOGroupBox.Size = New System.Drawing.Size(590, 62)
                DIOGroupBox.Visible = True
                DIOSet.Visible = True
                DIOSet.Size = New System.Drawing.Size(166, 166)
                DIOSet.Location = New System.Drawing.Point(442, 11)
                DIORunGroupBox.Visible = True
                DIORunGroupBox.Location = New System.Drawing.Point(442, 183)
                DIORunGroupBox.Visible = True
            Case 7
                OutputGroupBox1.Size = New System.Drawing.Size(150, 55)
                InputGroupBox1.Size = New System.Drawing.Size(150, 55)
                OutputGroupBox1.Location = New System.Drawing.Point(18, 245)
                InputGroupBox1.Location = New System.Drawing.Point(18, 320)
            Case 8
                ' A size of (0, 0) hides a box while its Visible stays True. The other box is
                ' placed at the same point, so it takes over the slot.
                OutputGroupBox1.Size = New System.Drawing.Size(0, 0)
                InputGroupBox1.Size = New System.Drawing.Size(295, 55)
                OutputGroupBox1.Location = New System.Drawing.Point(18, 245)
                InputGroupBox1.Location = New System.Drawing.Point(18, 245)
            Case 9
                OutputGroupBox1.Size = New System.Drawing.Size(295, 55)
                InputGroupBox1.Size = New System.Drawing.Size(0, 0)
                OutputGroupBox1.Location = New System.Drawing.Point(18, 245)
                InputGroupBox1.Location = New System.Drawing.Point(18, 245)
            Case 10
                OutputGroupBox1.Size = New System.Drawing.Size(0, 0)
                InputGroupBox1.Size = New System.Drawing.Size(590, 55)
                OutputGroupBox1.Location = New System.Drawing.Point(18, 245)
                InputGroupBox1.Location = New System.Drawing.Point(18, 245)
            Case 11
                OutputGroupBox1.Size = New System.Drawing.Size(590, 55)
                InputGroupBox1.Size = New System.Drawing.Size(0, 0)
                OutputGroupBox1.Location = New System.Drawing.Point(18, 245)
                InputGroupBox1.Location = New System.Drawing.Point(18, 245)
            Case 12
                OutputGroupBox1.Size = New System.Drawing.Size(0, 0)
                InputGroupBox1.Size = New System.Drawing.Size(590, 90)
                OutputGroupBox1.Location = New System.Drawing.Point(18, 245)
                InputGroupBox1.Location = New System.Drawing.Point(18, 245)
            Case 13
                OutputGroupBox1.Size = New System.Drawing.Size(590, 90)
                InputGroupBox1.Size = New System.Drawing.Size(0, 0)
                OutputGroupBox1.Location = New System.Drawing.Point(18, 245)
                InputGroupBox1.Location = New System.Drawing.Point(18, 245)
            Case 14
                ' Model 14 uses taller boxes, moves the input box below the output box, and moves
                ' the DIO row further down, to Y = 620, to match.
                OutputGroupBox1.Size = New System.Drawing.Size(590, 170)
                InputGroupBox1.Size = New System.Drawing.Size(590, 170)
                OutputGroupBox1.Location = New System.Drawing.Point(18, 245)
                InputGroupBox1.Location = New System.Drawing.Point(18, 433)
                DIOGroupBox.Location = New System.Drawing.Point(18, 620)
                DIOGroupBox.Size = New System.Drawing.Size(290, 62)
                DIOGroupBox.Visible = True
                DIOSet.Visible = True
                DIOSet.Location = New System.Drawing.Point(442, 161)
                DIOSet.Size = New System.Drawing.Size(166, 78)
                IndustryGroupBox.Visible = True
                USBRadioButton.Checked = True
                DIOmessage1.Visible = False
            Case 15
                OutputGroupBox1.Size = New System.Drawing.Size(150, 55)
                InputGroupBox1.Size = New System.Drawing.Size(150, 55)
                OutputGroupBox1.Location = New System.Drawing.Point(18, 245)
                InputGroupBox1.Location = New System.Drawing.Point(18, 320)
        End Select
    End Sub

    ''' <summary>
    ''' Left empty. Entering the group box triggers no action.
    ''' </summary>
    Private Sub IndustryGroupBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndustryGroupBox.Enter

    End Sub

    ''' <summary>
    ''' Each kit button toggles one LED, with indexes 0–3 matching kit0–kit3, through
    ''' LabKit_LED_Work in "Reverse" mode.
    ''' </summary>
    Private Sub kit0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kit0.Click
        LabKit_LED_Work(0, "Reverse")
    End Sub
    Private Sub kit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kit1.Click
        LabKit_LED_Work(1, "Reverse")
    End Sub
    Private Sub kit2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kit2.Click
        LabKit_LED_Work(2, "Reverse")
    End Sub
    Private Sub kit3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kit3.Click
        LabKit_LED_Work(3, "Reverse")
    End Sub

    ''' <summary>
    ''' The four handlers with Handles clauses are the ones attached to the radio buttons. They only
    ''' update the jumper hint text.
    ''' </summary>
    Private Sub DIOoutput1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIOoutput1.CheckedChanged
        DIOmessage1.Text = "JP9 Open"
    End Sub

    Private Sub DIOinput1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIOinput1.CheckedChanged
        DIOmessage1.Text = "JP9 Short"
    End Sub

    Private Sub DIOoutput2_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIOoutput2.CheckedChanged
        DIOmessage2.Text = "JP10 Open"
    End Sub

    Private Sub DIOinput2_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIOinput2.CheckedChanged
        DIOmessage2.Text = "JP10 Short"
    End Sub

    ''' <summary>
    ''' The slider value is used directly as the Timer_DO interval in milliseconds, and the label
    ''' shows the same number.
    ''' </summary>
    Private Sub DIOTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIOTrackBar.Scroll
        Label10.Text = DIOTrackBar.Value & "mS"
        Timer_DO.Interval = DIOTrackBar.Value
    End Sub

    ''' <summary>
    ''' Steps DIOautoRun through 0–15: 0–7 address the first DIO channel and 8–15 the second. Any
    ''' channel configured as input is skipped. If both channels are inputs, there is nothing to
    ''' drive, so the auto checkbox is cleared and the timer stops.
    ''' </summary>
    Private Sub Timer_DO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_DO.Tick
        If DIOinput1.Checked = True And DIOinput2.Checked = True Then
            DIOAutoCheckBox.Checked = False
            Timer_DO.Enabled = False
        Else
            ' Wraps first, then skips the first block if it is an input, then skips the second
            ' block, then wraps again. For example, if only DIOinput1 is checked, the index runs
            ' 8..15 and then 16 → 0 → 8. If only DIOinput2 is checked, the index reaches 8,
            ' becomes 16 and wraps to 0.
            If DIOautoRun > 15 Then
                DIOautoRun = 0
            End If
            If DIOautoRun = 0 And DIOinput1.Checked = True Then
                DIOautoRun += 8
            End If
            If DIOautoRun = 8 And DIOinput2.Checked = True Then
                DIOautoRun += 8
            End If
            If DIOautoRun > 15 Then
                DIOautoRun = 0
            End If
            ' A result other than 1 stops the timer. Unlike Timer_R, nothing here reopens the
            ' device or resets the index.
            If Not DIO_Work(DIOautoRun, "Reverse") = 1 Then
                Timer_DO.Enabled = False
            End If

            DIOautoRun += 1
        End If
    End Sub

    ''' <summary>
    ''' Turns the timer and its speed slider on and off together, so the interval can be changed
    ''' only while auto mode is running.
    ''' </summary>
    Private Sub DIOAutoCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIOAutoCheckBox.CheckedChanged
        If DIOAutoCheckBox.Checked Then
            Timer_DO.Enabled = True
            DIOTrackBar.Enabled = True
        Else
            Timer_DO.Enabled = False
            DIOTrackBar.Enabled = False
        End If
    End Sub
End Class
