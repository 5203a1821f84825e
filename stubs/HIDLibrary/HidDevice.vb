' Stand-in for HIDLibrary and the focuser unit behind it: no registry serves the library, and the
' unit is a device that is not here. Only the members the program calls. It plays one unit with
' the program's vendor and product ids (1240, 63862). The unit's memory is a small text file of
' "name=value" lines, named by the setting FOCUSER_UNIT_FILE (by default focuser-unit.txt in
' <application data>/HIDLibrary): it is read when the device is opened and before each command,
' and written after each command. FOCUSER_UNIT_UNPLUGGED=1 leaves the unit unplugged. Byte 0 of a report is the report
' id, byte 1 the command, and its arguments follow.
Public Class HidDevices

    Public Shared Function Enumerate(ByVal vendorId As Integer, ByVal productId As Integer) As HidDevice()
        If Environment.GetEnvironmentVariable("FOCUSER_UNIT_UNPLUGGED") = "1" OrElse vendorId <> 1240 OrElse productId <> 63862 Then Return New HidDevice() {}
        Return New HidDevice() {New HidDevice()}
    End Function

End Class

Public Class HidDeviceData

    Public Sub New(ByVal data As Byte())
        Me.Data = data
    End Sub

    Public ReadOnly Property Data As Byte()

End Class

Public Class HidDevice

    ''' <summary>Steps a second that a continuous move makes for each unit of its speed byte.</summary>
    Private Const StepsPerSecondPerSpeed As Integer = 50

    Private ReadOnly memory As New Dictionary(Of String, Double)(StringComparer.OrdinalIgnoreCase) From {
        {"Position", 5000}, {"Preset1", 1000}, {"Preset2", 2000}, {"Preset3", 3000}, {"Preset4", 4000},
        {"Speed", 5}, {"Slope", 0}, {"SlopeDir", 1}, {"Ignore", 0}, {"Tracking", 0}, {"Temperature", 20}}
    Private ReadOnly replies As New Queue(Of Byte())
    Private moveStart As DateTime
    Private moveSign As Integer

    Public ReadOnly Property IsConnected As Boolean

    Private Shared Function MemoryFile() As String
        Dim file As String = Environment.GetEnvironmentVariable("FOCUSER_UNIT_FILE")
        If String.IsNullOrEmpty(file) Then file = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "HIDLibrary", "focuser-unit.txt")
        Return file
    End Function

    Public Sub Open()
        Load()
        _IsConnected = True
    End Sub

    ''' <summary>Reads the memory file, so that a run can change the unit's memory while it is open.</summary>
    Private Sub Load()
        If IO.File.Exists(MemoryFile()) Then
            For Each line As String In IO.File.ReadAllLines(MemoryFile())
                Dim i As Integer = line.IndexOf("="c)
                If i > 0 Then memory(line.Substring(0, i).Trim()) = Double.Parse(line.Substring(i + 1), Globalization.CultureInfo.InvariantCulture)
            Next
        End If
    End Sub

    Public Sub CloseDevice()
        _IsConnected = False
    End Sub

    Private Function Value(ByVal name As String) As Integer
        Return CInt(memory(name))
    End Function

    Private Sub Reply(ParamArray bytes As Integer())
        Dim report(10) As Byte
        For i As Integer = 0 To bytes.Length - 1
            report(i + 1) = CByte(bytes(i))
        Next
        replies.Enqueue(report)
    End Sub

    Private Sub Move(ByVal steps As Double)
        memory("Position") = Math.Max(0, Math.Min(65535, Value("Position") + CInt(steps)))
    End Sub

    Public Function Write(ByVal data As Byte()) As Boolean
        Load()
        Select Case data(1)
            Case 76 : Reply(33, Value("Speed"))
            Case 198 : Reply(1, 1, 0) ' firmware revision 1.1.0
            Case 52
                Reply(33, Value("Preset1") \ 256, Value("Preset1") Mod 256, Value("Preset2") \ 256, Value("Preset2") Mod 256,
                      Value("Preset3") \ 256, Value("Preset3") Mod 256, Value("Preset4") \ 256, Value("Preset4") Mod 256)
            Case 68 : Reply(33, Value("Position") \ 256, Value("Position") Mod 256)
            Case 62 : Reply(33, Value("Slope"), Value("SlopeDir"))
            Case 84
                Dim tenths As Integer = CInt(Math.Abs(memory("Temperature")) * 10)
                Reply(33, tenths \ 256, tenths Mod 256, If(memory("Temperature") < 0, 0, 1))
            Case &H32
                For p As Integer = 1 To 4
                    memory("Preset" & p) = data(2 * p) * 256 + data(2 * p + 1)
                Next
            Case &H42 : memory("Position") = data(2) * 256 + data(3)
            Case &H40
                memory("Slope") = data(2)
                memory("SlopeDir") = data(3)
            Case &H38 : memory("Ignore") = data(2)
            Case &H3A : memory("Tracking") = data(2)
            Case 104, 102
                memory("Speed") = data(4)
                Move(If(data(1) = 104, -1, 1) * (data(2) * 256 + data(3)))
                Reply(33, Value("Position") \ 256, Value("Position") Mod 256)
            Case 106, 108
                memory("Speed") = data(2)
                moveSign = If(data(1) = 106, -1, 1)
                moveStart = DateTime.Now
            Case 81, 79
                Move(moveSign * (DateTime.Now - moveStart).TotalSeconds * Value("Speed") * StepsPerSecondPerSpeed)
                moveSign = 0
        End Select
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(MemoryFile())))
        IO.File.WriteAllLines(MemoryFile(), memory.Select(Function(m) m.Key & "=" & m.Value.ToString(Globalization.CultureInfo.InvariantCulture)))
        Return True
    End Function

    ''' <summary>The next reply of the unit; all zeros when it owes none.</summary>
    Public Function Read() As HidDeviceData
        Return New HidDeviceData(If(replies.Count > 0, replies.Dequeue(), New Byte(10) {}))
    End Function

End Class
