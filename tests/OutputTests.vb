''' <summary>Outputs: toggling, the auto walk, its recovery and Initial Set.</summary>
Public Class OutputTests

    <Theory>
    <InlineData(13, 0, 1)>
    <InlineData(0, 2, 3)>
    Public Sub OutputButtonsToggleTheirBitOnTheTypesPort(ByVal index As Integer, ByVal lowPort As Integer, ByVal highPort As Integer)
        Using p As New Panel()
            ' Board types are list entries plus one, so entry 13 opens type 14; Attach with no
            ' values writes an empty file, which Board reads as all zeros.
            Dim type = index + 1
            p.Attach(type, 0)
            p.Open(index)
            p.Press("Output1Button3")
            p.Press("Output1Button10")
            ' Output 3 is bit 3 of the low port, 2^3 = 8; output 10 is bit 10 - 8 = 2 of the high
            ' port, 2^2 = 4.
            Assert.Equal(8, p.Board(type, 0)(lowPort))
            Assert.Equal(4, p.Board(type, 0)(highPort))
            Assert.True(p.IsRed("Output1Button3"))
            p.Press("Output1Button3")
            Assert.Equal(0, p.Board(type, 0)(lowPort))
            Assert.False(p.IsRed("Output1Button3"))
            ' With the file gone the board is unplugged, so the next press must leave its button
            ' unlit.
            File.Delete(p.BoardFile(type, 0))
            p.Press("Output1Button5")
            Assert.False(p.IsRed("Output1Button5"))
        End Using
    End Sub

    <Fact>
    Public Sub AutoWalksTheOutputsAtTheSlidersSpeed()
        Using p As New Panel()
            p.Attach(13, 0)
            p.Open(12)
            p.Find(Of CheckBox)("AutoCheckBox").Checked = True
            ' Setting Value alone raises no Scroll, so Slide raises it as a drag would.
            p.Slide("SpeedTrackBar", 20)
            Assert.Equal("20mS", p.Find(Of Label)("Label4").Text)
            ' Eight steps at 20 ms; at the 300 ms it started with they would take 2.4 s.
            Assert.True(p.Until(Function() p.Board(13, 0)(0) = 255, 1.5))
            Assert.Equal(0, p.Board(13, 0)(1))
        End Using
    End Sub

    ''' <summary>IndustryCorrectWork: each jumper stage acts only on the value the one before left.</summary>
    <Theory>
    <InlineData(1, 0, 0, 0, 16)>
    <InlineData(0, 1, 1, 1, 0)>
    <InlineData(2, 1, 1, 1, 8)>
    <InlineData(1, 2, 1, 1, 24)>
    <InlineData(1, 1, 2, 1, 40)>
    <InlineData(1, 1, 1, 2, 56)>
    Public Sub IndustryJumpersSetWhereTheWalkStarts(ByVal jp2 As Integer, ByVal jp3 As Integer, ByVal jp4 As Integer, ByVal jp5 As Integer, ByVal firstOutput As Integer)
        Using p As New Panel()
            p.Attach(14, 0)
            p.Find(Of ListBox)("DeviceType").SelectedIndex = 13
            p.Find(Of ListBox)("JP2Type").SelectedIndex = jp2
            p.Find(Of ListBox)("JP3Type").SelectedIndex = jp3
            p.Find(Of ListBox)("JP4Type").SelectedIndex = jp4
            p.Find(Of ListBox)("JP5Type").SelectedIndex = jp5
            p.Press("run")
            p.Find(Of CheckBox)("AutoCheckBox").Checked = True
            ' The first nonzero byte among ports 0 to 7 catches the walk at its first lit output.
            Assert.True(p.Until(Function() p.Board(14, 0).Take(8).Any(Function(b) b <> 0)))
            Dim expected(7) As Integer
            ' Each starting output is a multiple of eight, so it is bit 0 of port firstOutput \ 8:
            ' for 40, port 5 holds 1 and the rest hold 0.
            expected(firstOutput \ 8) = 1
            Assert.Equal(expected, p.Board(14, 0).Take(8))
        End Using
    End Sub

    <Fact>
    Public Sub ABoardUnpluggedDuringAutoIsLoggedAndTheWalkStops()
        Using p As New Panel()
            p.Attach(13, 0)
            p.Open(12)
            p.Find(Of CheckBox)("AutoCheckBox").Checked = True
            Assert.True(p.Until(Function() p.Board(13, 0)(0) <> 0))
            File.Delete(p.BoardFile(13, 0))
            Dim log = Path.Combine(p.Folder, "error.log")
            ' The log is written to Folder, the current directory Panel set, and the walk gets up
            ' to 5 s to log an Open result of -1.
            Assert.True(p.Until(Function() File.Exists(log) AndAlso File.ReadAllText(log).Contains(" Open -1"), 5))
            Assert.DoesNotContain(" start", File.ReadAllText(log))
            p.Attach(13, 0)
            p.Until(Function() False, 1)
            ' Re-attaching gives an all-zero board; after a further second of ticks, port 0 still
            ' at 0 shows the walk did not resume.
            Assert.Equal(0, p.Board(13, 0)(0))
        End Using
    End Sub

    <Theory>
    <InlineData(12, 1, 2, 4, 8)>
    <InlineData(0, 4, 8, 1, 2)>
    Public Sub InitialSetStoresTheOutputBytesAsPowerOnState(ByVal index As Integer, ByVal b0 As Integer, ByVal b1 As Integer, ByVal b2 As Integer, ByVal b3 As Integer)
        Using p As New Panel()
            Dim type = index + 1
            p.Attach(type, 0)
            p.Open(index)
            ' Sets P0 = 1, P1 = 2, P2 = 4 and P3 = 8.
            For Each output In {0, 9, 18, 27}
                p.Press("Output1Button" & output)
            Next
            p.Press("initial")
            Dim board = p.Board(type, 0)
            ' Bytes 24 to 27 follow the 16 port and 8 analog values; entry 12 stores them as 1, 2,
            ' 4, 8 and entry 0 as 4, 8, 1, 2.
            Assert.Equal({b0, b1, b2, b3}, board.Skip(24))
            If type = 1 Then Assert.Equal({1, 2}, board.Skip(10).Take(2))
        End Using
    End Sub
End Class
