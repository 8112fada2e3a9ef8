Imports System.Reflection

''' <summary>
''' Form1 shown as the program shows it, over a fresh folder of board files (the stand-in board of
''' stubs/USBDII.c reads them). Controls are reached by name and pressed as a person would.
''' </summary>
Public NotInheritable Class Panel
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "usbdii-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Form As USBto2008.Form1

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Environment.SetEnvironmentVariable("USBDII_BOARDS", Folder)
        Directory.SetCurrentDirectory(Folder)
        Form = New USBto2008.Form1()
        Form.Show()
    End Sub

    Public Function Find(Of T As Control)(ByVal name As String) As T
        Return CType(Form.Controls.Find(name, True)(0), T)
    End Function

    Public Sub Press(ByVal name As String)
        Find(Of Button)(name).PerformClick()
    End Sub

    Public Function IsRed(ByVal name As String) As Boolean
        Return Find(Of Control)(name).BackColor = Color.Red
    End Function

    Public Function BoardFile(ByVal type As Integer, ByVal id As Integer) As String
        Return Path.Combine(Folder, "board-" & type & "-" & id & ".txt")
    End Function

    ''' <summary>Plugs in a board: 16 port bytes, 8 analog readings, 4 power-on bytes.</summary>
    Public Sub Attach(ByVal type As Integer, ByVal id As Integer, ByVal ParamArray values As Integer())
        File.WriteAllText(BoardFile(type, id), String.Join(" ", values))
    End Sub

    Public Function Board(ByVal type As Integer, ByVal id As Integer) As Integer()
        Dim values(27) As Integer
        Dim numbers = File.ReadAllText(BoardFile(type, id)).Split(New Char() {" "c, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        For i = 0 To numbers.Length - 1
            values(i) = CInt(numbers(i))
        Next
        Return values
    End Function

    ''' <summary>Chooses the list entry, interface and ID, then presses run.</summary>
    Public Sub Open(ByVal index As Integer, Optional ByVal rs232 As Boolean = False)
        Find(Of ListBox)("DeviceType").SelectedIndex = index
        Find(Of RadioButton)(If(rs232, "RS232RadioButton", "USBRadioButton")).Checked = True
        Press("run")
    End Sub

    ''' <summary>Lets the timers tick until the condition holds or the seconds run out.</summary>
    Public Function Until(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 4) As Boolean
        Dim deadline = Date.Now.AddSeconds(seconds)
        Do Until condition() OrElse Date.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Return condition()
    End Function

    ''' <summary>Moves a slider as a drag does: the value changes and the slider raises Scroll.</summary>
    Public Sub Slide(ByVal name As String, ByVal value As Integer)
        Dim bar = Find(Of TrackBar)(name)
        bar.Value = value
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Presses a button that raises a message box, closes the box and returns its texts.</summary>
    Public Function PressForMessage(ByVal name As String) As String
        Dim seen As String = ""
        Dim closer As New Timer() With {.Interval = 100}
        AddHandler closer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot Form).ToList()
                    For Each field In box.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(f) f.FieldType Is GetType(String))
                        seen &= CStr(field.GetValue(box)) & "|"
                    Next
                    box.Close()
                Next
            End Sub
        closer.Start()
        Press(name)
        closer.Dispose()
        Return seen
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Find(Of Button)("run").Text = "close" Then Press("run")
        Form.Close()
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(Folder, True)
    End Sub
End Class
