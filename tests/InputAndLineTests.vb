''' <summary>Inputs, analog channels, the lab kit LEDs and the DIO lines.</summary>
Public Class InputAndLineTests

    ''' <summary>Types 2 and 4 show ports 2-7 first and ports 0 and 1 last.</summary>
    <Theory>
    <InlineData(11, 0, "Input1Button0")>
    <InlineData(11, 3, "Input1Button24")>
    <InlineData(3, 2, "Input1Button0")>
    <InlineData(3, 0, "Input1Button48")>
    Public Sub InputsLightTheirIndicators(ByVal index As Integer, ByVal port As Integer, ByVal indicator As String)
        Using p As New Panel()
            ' The type is the list index plus one, matching the case numbers in
            ' DeviceType_SelectedIndexChanged.
            Dim type = index + 1
            Dim ports(7) As Integer
            ' On type 4, Timer_P_Tick passes port 0 to the display seventh, so it lights
            ' Input1Button48. Type 12 keeps port order, so port 3 lights Input1Button24.
            ports(port) = 1
            p.Attach(type, 0, ports)
            p.Open(index)
            Assert.True(p.Until(Function() p.IsRed(indicator)))
            ' Clearing the port checks that a later tick turns the indicator off again.
            ports(port) = 0
            p.Attach(type, 0, ports)
            Assert.True(p.Until(Function() Not p.IsRed(indicator)))
        End Using
    End Sub

    ''' <summary>
    ''' Indexes 1 and 3 are types 2 and 4, the only types whose layout shows GroupBoxAD.
    ''' </summary>
    <Theory>
    <InlineData(1)>
    <InlineData(3)>
    Public Sub AnalogChannelsShowTheirReadings(ByVal index As Integer)
        Using p As New Panel()
            Dim values(23) As Integer
            For channel = 0 To 7
                ' Slots 16 to 23 hold the readings expected on ADC0 to ADC7, here 100 to 107.
                values(16 + channel) = 100 + channel
            Next
            p.Attach(index + 1, 0, values)
            p.Open(index)
            ' Str adds the leading space. ADC7 is written last in each tick, so once it shows,
            ' ADC0 has been set too.
            Assert.True(p.Until(Function() p.Find(Of Label)("ADC7").Text = " 107"))
            Assert.Equal(" 100", p.Find(Of Label)("ADC0").Text)
        End Using
    End Sub

    <Fact>
    Public Sub LabKitButtonsToggleTheLowBitsOfPortZero()
        Using p As New Panel()
            p.Attach(2, 0)
            ' Index 1 is type 2, the only type whose layout shows the lab kit buttons.
            p.Open(1)
            p.Press("kit0")
            p.Press("kit3")
            ' Bits 0 and 3 give 1 + 8 = 9. A second kit0 press clears bit 0 and leaves 8.
            Assert.Equal(9, p.Board(2, 0)(0))
            Assert.True(p.IsRed("kit3"))
            p.Press("kit0")
            Assert.Equal(8, p.Board(2, 0)(0))
            Assert.False(p.IsRed("kit0"))
        End Using
    End Sub

    ''' <summary>The DIO ports are TBIOChannel (8 on type 14) and the one after it.</summary>
    <Fact>
    Public Sub DIOLinesToggleAsOutputsAndFollowThePortAsInputs()
        Using p As New Panel()
            p.Attach(14, 0)
            p.Open(13)
            p.Press("DIO3")
            p.Press("DIO10")
            ' DIO3 is bit 3 of port 8, which gives 8, and DIO10 is bit 2 of port 9, which gives 4.
            Assert.Equal(8, p.Board(14, 0)(8))
            Assert.Equal(4, p.Board(14, 0)(9))
            p.Press("DIO3")
            Assert.Equal(0, p.Board(14, 0)(8))
            p.Find(Of RadioButton)("DIOinput1").Checked = True
            Assert.Equal("JP9 Short", p.Find(Of Label)("DIOmessage1").Text)
            Dim ports(15) As Integer
            ' &H81 sets bits 7 and 0, so only DIO7 and DIO0 turn red.
            ports(8) = &H81
            p.Attach(14, 0, ports)
            Assert.True(p.Until(Function() p.IsRed("DIO0") AndAlso p.IsRed("DIO7")))
            Assert.False(p.IsRed("DIO1"))
            p.Find(Of RadioButton)("DIOoutput1").Checked = True
            Assert.Equal("JP9 Open", p.Find(Of Label)("DIOmessage1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DIOAutoWalksTheLinesAndSkipsAGroupSetToInput()
        Using p As New Panel()
            p.Attach(6, 0)
            p.Open(5)
            p.Find(Of RadioButton)("DIOinput1").Checked = True
            ' The speed slider is enabled only while auto mode is on, so this step comes before
            ' the slide.
            p.Find(Of CheckBox)("DIOAutoCheckBox").Checked = True
            p.Slide("DIOTrackBar", 20)
            Assert.Equal("20mS", p.Find(Of Label)("Label10").Text)
            Assert.True(p.Until(Function() p.Board(6, 0)(3) = 3, 1.5))
            Assert.Equal(0, p.Board(6, 0)(2))
        End Using
    End Sub
End Class
