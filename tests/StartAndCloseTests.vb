''' <summary>Start, choosing a type, opening and closing a board.</summary>
Public Class StartAndCloseTests

    <Fact>
    Public Sub StartsClosedOnTheDefaultTypeAndRunOpensItsBoard()
        Using p As New Panel()
            ' 635 by 275 is the closed window's size; opening a board changes it and closing
            ' restores it.
            Assert.Equal(New Size(635, 275), p.Form.Size)
            Assert.Equal(12, p.Find(Of ListBox)("DeviceType").SelectedIndex)
            For Each jumper In {"JP2Type", "JP3Type", "JP4Type", "JP5Type"}
                Assert.Equal(0, p.Find(Of ListBox)(jumper).SelectedIndex)
            Next
            Assert.Equal("run", p.Find(Of Button)("run").Text)
            ' With no Open, run uses the default entry 12, which opens type 13, so that board is
            ' attached first.
            p.Attach(13, 0)
            p.Press("run")
            Assert.Equal("close", p.Find(Of Button)("run").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingATypeLaysOutItsPanel()
        Using p As New Panel()
            Dim list = p.Find(Of ListBox)("DeviceType")
            list.SelectedIndex = 13
            Assert.True(p.Find(Of GroupBox)("IndustryGroupBox").Visible)
            Assert.True(p.Find(Of GroupBox)("DIOGroupBox").Visible)
            ' The ID is set to 5 first so the later assertion can show that choosing entry 3
            ' resets it to 0 as well as hiding it.
            p.Find(Of NumericUpDown)("DeviceID").Value = 5
            list.SelectedIndex = 3
            Assert.False(p.Find(Of GroupBox)("IndustryGroupBox").Visible)
            Assert.False(p.Find(Of GroupBox)("interfaceGroupBox").Visible)
            Assert.False(p.Find(Of NumericUpDown)("DeviceID").Visible)
            Assert.Equal(0D, p.Find(Of NumericUpDown)("DeviceID").Value)
        End Using
    End Sub

    <Fact>
    Public Sub OpenReadsTheBoardsOutputsBack()
        Using p As New Panel()
            ' Type 3 keeps outputs 0-7 on port 2 and 16-23 on port 0.
            p.Attach(3, 0, 128, 0, 5)
            ' Port 2 at 5 lights outputs 0 and 2 but not 1, and port 0 at 128 lights bit 7 of
            ' outputs 16 to 23, which is output 23.
            p.Open(2)
            Assert.True(p.IsRed("Output1Button0"))
            Assert.False(p.IsRed("Output1Button1"))
            Assert.True(p.IsRed("Output1Button2"))
            Assert.True(p.IsRed("Output1Button23"))
            ' A sync whose read fails leaves the output as it stands.
            File.Delete(p.BoardFile(3, 0))
            p.Form.Output1_Work(2, "CorrectType")
            Assert.True(p.IsRed("Output1Button2"))
        End Using
    End Sub

    <Fact>
    Public Sub OpeningAMissingBoardSaysSoAndStaysClosed()
        Using p As New Panel()
            ' Entry 2 is type 3 and no board file exists, so run raises a message naming type 3
            ' and ID 0, and the button keeps its run text.
            p.Find(Of ListBox)("DeviceType").SelectedIndex = 2
            Assert.Contains("ckeck your Device Type :  3 or Device ID 0", p.PressForMessage("run"))
            Assert.Equal("run", p.Find(Of Button)("run").Text)
        End Using
    End Sub

    <Fact>
    Public Sub CloseUnlocksTheChoicesAndShrinksTheWindow()
        Using p As New Panel()
            p.Attach(13, 0)
            p.Open(12)
            Assert.NotEqual(New Size(635, 275), p.Form.Size)
            p.Press("run")
            Assert.Equal("run", p.Find(Of Button)("run").Text)
            Assert.Equal(New Size(635, 275), p.Form.Size)
            Assert.True(p.Find(Of ListBox)("DeviceType").Enabled)
            ' Closing re-enables the type list and the ID box, so a different board can be chosen.
            Assert.True(p.Find(Of NumericUpDown)("DeviceID").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ARS232BoardClosedCanBeOpenedAgain()
        Using p As New Panel()
            p.Attach(13, 0)
            p.Open(12, rs232:=True)
            p.Press("run")
            ' An empty result means the second run raised no message box, so the RS232 board
            ' reopened after being closed.
            Assert.Equal("", p.PressForMessage("run"))
            Assert.Equal("close", p.Find(Of Button)("run").Text)
        End Using
    End Sub
End Class
