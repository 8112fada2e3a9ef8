' Shows eight byte values as red or white lamps on 64 input indicator buttons, and moves the
' autoRun value through a fixed chain of checkpoints based on four jumper selections. For the
' lamps, each of the eight string arguments is turned into a binary digit string by DECtoBIN. That
' string then drives its own group of eight buttons, and an argument of exactly "False" leaves its
' group untouched. autoRun is not a local variable, so its value carries over between calls.
' Within one call of the checkpoint routine, the four selection checks run in a fixed order, and
' each check only fires when the step before it left autoRun at the value it expects.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Argument inDataN drives Input1Button(8N-8) through Input1Button(8N-1), so inData1 covers
    ''' buttons 0 to 7 and inData8 covers buttons 56 to 63. A character "1" paints its button red
    ''' and any other character paints it white, so every button in a group that is processed is
    ''' repainted. DECtoBIN is called again for each of the eight positions rather than once per
    ''' argument, so it must give the same string each time.
    ''' </summary>
    Public Sub InputGroupBox1_show(ByVal inData1 As String, ByVal inData2 As String, ByVal inData3 As String, ByVal inData4 As String, ByVal inData5 As String, ByVal inData6 As String, ByVal inData7 As String, ByVal inData8 As String)

            ' The exact text "False" marks a byte with no new data, and its eight buttons keep
            ' their current colours. Any other value, including an empty string, goes on to
            ' DECtoBIN.
            If inData1 <> "False" Then
                ' Positions 0 to 7 are read from the DECtoBIN result, so that result must have at
                ' least eight characters. A shorter result makes the string indexer throw
                ' IndexOutOfRangeException, and the buttons already repainted in that call stay
                ' repainted. Position 0 is the leftmost character and maps to the highest-numbered
                ' button in the group.
                If DECtoBIN(inData1)(0) = "1" Then
                    Input1Button7.BackColor = Color.Red
                Else
                    Input1Button7.BackColor = Color.White
                End If
                If DECtoBIN(inData1)(1) = "1" Then
                    Input1Button6.BackColor = Color.Red
                Else
                    Input1Button6.BackColor = Color.White
                End If
                If DECtoBIN(inData1)(2) = "1" Then
                    Input1Button5.BackColor = Color.Red
                Else
                    Input1Button5.BackColor = Color.White
                End If
                If DECtoBIN(inData1)(3) = "1" Then
                    Input1Button4.BackColor = Color.Red
                Else
                    Input1Button4.BackColor = Color.White
                End If
                If DECtoBIN(inData1)(4) = "1" Then
                    Input1Button3.BackColor = Color.Red
                Else
                    Input1Button3.BackColor = Color.White
                End If
                If DECtoBIN(inData1)(5) = "1" Then
                    Input1Button2.BackColor = Color.Red
                Else
                    Input1Button2.BackColor = Color.White
                End If
                If DECtoBIN(inData1)(6) = "1" Then
                    Input1Button1.BackColor = Color.Red
                Else
                    Input1Button1.BackColor = Color.White
                End If
                ' The last character, position 7, maps to the lowest button. For example, a
                ' DECtoBIN result of "10000001" turns Input1Button7 and Input1Button0 red and
                ' Input1Button6 to Input1Button1 white.
                If DECtoBIN(inData1)(7) = "1" Then
                    Input1Button0.BackColor = Color.Red
                Else
                    Input1Button0.BackColor = Color.White
                End If
            End If
            ' The second byte uses the same left-to-right mapping, shifted up by eight: position 0
            ' maps to Input1Button15 and position 7 maps to Input1Button8.
            If inData2 <> "False" Then
                If DECtoBIN(inData2)(0) = "1" Then
                    Input1Button15.BackColor = Color.Red
                Else
                    Input1Button15.BackColor = Color.White
                End If
                If DECtoBIN(inData2)(1) = "1" Then
                    Input1Button14.BackColor = Color.Red
                Else
                    Input1Button14.BackColor = Color.White
                End If
                If DECtoBIN(inData2)(2) = "1" Then
                    Input1Button13.BackColor = Color.Red
                Else
                    Input1Button13.BackColor = Color.White
                End If
                If DECtoBIN(inData2)(3) = "1" Then
                    Input1Button12.BackColor = Color.Red
                Else
                    Input1Button12.BackColor = Color.White
                End If
                If DECtoBIN(inData2)(4) = "1" Then
                    Input1Button11.BackColor = Color.Red
                Else
                    Input1Button11.BackColor = Color.White
                End If
                If DECtoBIN(inData2)(5) = "1" Then
                    Input1Button10.BackColor = Color.Red
                Else
                    Input1Button10.BackColor = Color.White
                End If
                If DECtoBIN(inData2)(6) = "1" Then
                    Input1Button9.BackColor = Color.Red
                Else
                    Input1Button9.BackColor = Color.White
                End If
                If DECtoBIN(inData2)(7) = "1" Then
                    Input1Button8.BackColor = Color.Red
                Else
                    Input1Button8.BackColor = Color.White
                End If
            End If
            ' The third byte maps position 0 to Input1Button23 and position 7 to Input1Button16.
            If inData3 <> "False" Then
                If DECtoBIN(inData3)(0) = "1" Then
                    Input1Button23.BackColor = Color.Red
                Else
                    Input1Button23.BackColor = Color.White
                End If
                If DECtoBIN(inData3)(1) = "1" Then
                    Input1Button22.BackColor = Color.Red
                Else
                    Input1Button22.BackColor = Color.White
                End If
                If DECtoBIN(inData3)(2) = "1" Then
                    Input1Button21.BackColor = Color.Red
                Else
                    Input1Button21.BackColor = Color.White
                End If
                If DECtoBIN(inData3)(3) = "1" Then
                    Input1Button20.BackColor = Color.Red
                Else
                    Input1Button20.BackColor = Color.White
                End If
                If DECtoBIN(inData3)(4) = "1" Then
                    Input1Button19.BackColor = Color.Red
                Else
                    Input1Button19.BackColor = Color.White
                End If
                If DECtoBIN(inData3)(5) = "1" Then
                    Input1Button18.BackColor = Color.Red
                Else
                    Input1Button18.BackColor = Color.White
                End If
                If DECtoBIN(inData3)(6) = "1" Then
                    Input1Button17.BackColor = Color.Red
                Else
                    Input1Button17.BackColor = Color.White
                End If
                If DECtoBIN(inData3)(7) = "1" Then
                    Input1Button16.BackColor = Color.Red
                Else
                    Input1Button16.BackColor = Color.White
                End If
            End If
            ' The fourth byte maps position 0 to Input1Button31 and position 7 to Input1Button24.
            If inData4 <> "False" Then
                If DECtoBIN(inData4)(0) = "1" Then
                    Input1Button31.BackColor = Color.Red
                Else
                    Input1Button31.BackColor = Color.White
                End If
                If DECtoBIN(inData4)(1) = "1" Then
                    Input1Button30.BackColor = Color.Red
                Else
                    Input1Button30.BackColor = Color.White
                End If
                If DECtoBIN(inData4)(2) = "1" Then
                    Input1Button29.BackColor = Color.Red
                Else
                    Input1Button29.BackColor = Color.White
                End If
                If DECtoBIN(inData4)(3) = "1" Then
                    Input1Button28.BackColor = Color.Red
                Else
                    Input1Button28.BackColor = Color.White
                End If
                If DECtoBIN(inData4)(4) = "1" Then
                    Input1Button27.BackColor = Color.Red
                Else
                    Input1Button27.BackColor = Color.White
                End If
                If DECtoBIN(inData4)(5) = "1" Then
                    Input1Button26.BackColor = Color.Red
                Else
                    Input1Button26.BackColor = Color.White
                End If
                If DECtoBIN(inData4)(6) = "1" Then
                    Input1Button25.BackColor = Color.Red
                Else
                    Input1Button25.BackColor = Color.White
                End If
                If DECtoBIN(inData4)(7) = "1" Then
                    Input1Button24.BackColor = Color.Red
                Else
                    Input1Button24.BackColor = Color.White
                End If
            End If
            ' The fifth byte maps position 0 to Input1Button39 and position 7 to Input1Button32.
            If inData5 <> "False" Then
                If DECtoBIN(inData5)(0) = "1" Then
                    Input1Button39.BackColor = Color.Red
                Else
                    Input1Button39.BackColor = Color.White
                End If
                If DECtoBIN(inData5)(1) = "1" Then
                    Input1Button38.BackColor = Color.Red
                Else
                    Input1Button38.BackColor = Color.White
                End If
                If DECtoBIN(inData5)(2) = "1" Then
                    Input1Button37.BackColor = Color.Red
                Else
                    Input1Button37.BackColor = Color.White
                End If
                If DECtoBIN(inData5)(3) = "1" Then
                    Input1Button36.BackColor = Color.Red
                Else
                    Input1Button36.BackColor = Color.White
                End If
                If DECtoBIN(inData5)(4) = "1" Then
                    Input1Button35.BackColor = Color.Red
                Else
                    Input1Button35.BackColor = Color.White
                End If
                If DECtoBIN(inData5)(5) = "1" Then
                    Input1Button34.BackColor = Color.Red
                Else
                    Input1Button34.BackColor = Color.White
                End If
                If DECtoBIN(inData5)(6) = "1" Then
                    Input1Button33.BackColor = Color.Red
                Else
                    Input1Button33.BackColor = Color.White
                End If
                If DECtoBIN(inData5)(7) = "1" Then
                    Input1Button32.BackColor = Color.Red
                Else
                    Input1Button32.BackColor = Color.White
                End If
            End If
            ' The sixth byte maps position 0 to Input1Button47 and position 7 to Input1Button40.
            If inData6 <> "False" Then
                If DECtoBIN(inData6)(0) = "1" Then
                    Input1Button47.BackColor = Color.Red
                Else
                    Input1Button47.BackColor = Color.White
                End If
                If DECtoBIN(inData6)(1) = "1" Then
                    Input1Button46.BackColor = Color.Red
                Else
                    Input1Button46.BackColor = Color.White
                End If
                If DECtoBIN(inData6)(2) = "1" Then
                    Input1Button45.BackColor = Color.Red
                Else
                    Input1Button45.BackColor = Color.White
                End If
                If DECtoBIN(inData6)(3) = "1" Then
                    Input1Button44.BackColor = Color.Red
                Else
                    Input1Button44.BackColor = Color.White
                End If
                If DECtoBIN(inData6)(4) = "1" Then
                    Input1Button43.BackColor = Color.Red
                Else
                    Input1Button43.BackColor = Color.White
                End If
                If DECtoBIN(inData6)(5) = "1" Then
                    Input1Button42.BackColor = Color.Red
                Else
                    Input1Button42.BackColor = Color.White
                End If
                If DECtoBIN(inData6)(6) = "1" Then
                    Input1Button41.BackColor = Color.Red
                Else
                    Input1Button41.BackColor = Color.White
                End If
                If DECtoBIN(inData6)(7) = "1" Then
                    Input1Button40.BackColor = Color.Red
                Else
                    Input1Button40.BackColor = Color.White
                End If
            End If
            ' The seventh byte maps position 0 to Input1Button55 and position 7 to Input1Button48.
            If inData7 <> "False" Then
                If DECtoBIN(inData7)(0) = "1" Then
                    Input1Button55.BackColor = Color.Red
                Else
                    Input1Button55.BackColor = Color.White
                End If
                If DECtoBIN(inData7)(1) = "1" Then
                    Input1Button54.BackColor = Color.Red
                Else
                    Input1Button54.BackColor = Color.White
                End If
                If DECtoBIN(inData7)(2) = "1" Then
                    Input1Button53.BackColor = Color.Red
                Else
                    Input1Button53.BackColor = Color.White
                End If
                If DECtoBIN(inData7)(3) = "1" Then
                    Input1Button52.BackColor = Color.Red
                Else
                    Input1Button52.BackColor = Color.White
                End If
                If DECtoBIN(inData7)(4) = "1" Then
                    Input1Button51.BackColor = Color.Red
                Else
                    Input1Button51.BackColor = Color.White
                End If
                If DECtoBIN(inData7)(5) = "1" Then
                    Input1Button50.BackColor = Color.Red
                Else
                    Input1Button50.BackColor = Color.White
                End If
                If DECtoBIN(inData7)(6) = "1" Then
                    Input1Button49.BackColor = Color.Red
                Else
                    Input1Button49.BackColor = Color.White
                End If
                If DECtoBIN(inData7)(7) = "1" Then
                    Input1Button48.BackColor = Color.Red
                Else
                    Input1Button48.BackColor = Color.White
                End If
            End If
            ' The eighth and last byte maps position 0 to Input1Button63 and position 7 to
            ' Input1Button56.
            If inData8 <> "False" Then
                If DECtoBIN(inData8)(0) = "1" Then
                    Input1Button63.BackColor = Color.Red
                Else
                    Input1Button63.BackColor = Color.White
                End If
                If DECtoBIN(inData8)(1) = "1" Then
                    Input1Button62.BackColor = Color.Red
                Else
                    Input1Button62.BackColor = Color.White
                End If
                If DECtoBIN(inData8)(2) = "1" Then
                    Input1Button61.BackColor = Color.Red
                Else
                    Input1Button61.BackColor = Color.White
                End If
                If DECtoBIN(inData8)(3) = "1" Then
                    Input1Button60.BackColor = Color.Red
                Else
                    Input1Button60.BackColor = Color.White
                End If
                If DECtoBIN(inData8)(4) = "1" Then
                    Input1Button59.BackColor = Color.Red
                Else
                    Input1Button59.BackColor = Color.White
                End If
                If DECtoBIN(inData8)(5) = "1" Then
                    Input1Button58.BackColor = Color.Red
                Else
                    Input1Button58.BackColor = Color.White
                End If
                If DECtoBIN(inData8)(6) = "1" Then
                    Input1Button57.BackColor = Color.Red
                Else
                    Input1Button57.BackColor = Color.White
                End If
                If DECtoBIN(inData8)(7) = "1" Then
                    Input1Button56.BackColor = Color.Red
                Else
                    Input1Button56.BackColor = Color.White
                End If
            End If

    End Sub
    ''' <summary>
    ''' Moves autoRun along a chain of checkpoints, 0, 16, 32, 48 and then 64, using one jumper
    ''' combo at each step. A selection of index 2 at any step ends the chain early at 8, 24, 40 or
    ''' 56. Each stage checks autoRun after the earlier stages have already changed it in the same
    ''' call. So with JP2 to JP5 all at index 1 and autoRun at 0, a single call goes 0, 16, 32, 48,
    ''' 64.
    ''' </summary>
    Public Sub IndustryCorrectWork()
        ' Only device type index 13 uses this chain. For any other device type, autoRun is left
        ' unchanged.
        If (DeviceType.SelectedIndex = 13) Then
            ' This stage runs only from a starting value of 0. Index 1 sets 16 and leaves the
            ' chain open, while index 2 sets 8, which no later stage accepts. Index 0 or any other
            ' index does nothing, and that also stops every later stage in this call.
            Select Case JP2Type.SelectedIndex
                Case 1
                    If (autoRun = 0) Then
                        autoRun = 16
                    End If

                Case 2
                    If (autoRun = 0) Then
                        autoRun = 8
                    End If
            End Select
            ' This stage fires only when autoRun is 16. For example, JP2 at index 2 gives 8, so
            ' this stage and the ones after it do nothing. Index 1 moves to 32 and keeps the chain
            ' open, while index 2 gives 24, a value no later stage accepts.
            Select Case JP3Type.SelectedIndex
                Case 1
                    If (autoRun = 16) Then
                        autoRun = 32
                    End If

                Case 2
                    If (autoRun = 16) Then
                        autoRun = 24
                    End If
            End Select
            ' This stage needs exactly 32. Adding 16 gives 48, which the JP5 stage accepts, while
            ' adding 8 gives 40 and ends the chain.
            Select Case JP4Type.SelectedIndex
                Case 1
                    If (autoRun = 32) Then
                        autoRun = autoRun + 16
                    End If

                ' The sum 32 + 8 = 40 matches no later check, so JP5 cannot change autoRun in this
                ' call.
                Case 2
                    If (autoRun = 32) Then
                        autoRun = autoRun + 8
                    End If
            End Select
            ' This is the last stage and needs exactly 48. Index 1 gives 64 and index 2 gives 56,
            ' and nothing in this routine moves autoRun on from either value. If autoRun already
            ' sits at a checkpoint such as 16 when the call starts, the chain resumes from that
            ' stage instead of from JP2.
            Select Case JP5Type.SelectedIndex
                Case 1
                    If (autoRun = 48) Then
                        autoRun = autoRun + 16
                    End If

                Case 2
                    If (autoRun = 48) Then
                        autoRun = autoRun + 8
                    End If
            End Select
        End If

    End Sub
End Class
