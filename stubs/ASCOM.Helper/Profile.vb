' Stand-in for the ASCOM profile store (ASCOM.Helper.Profile), a Windows host program that is not
' here. Only the members the program calls. Each driver's values live in a plain text file, one
' "name=value" line each, at <application data>/ASCOM/<device type> Drivers/<driver id>.txt. The
' file is read and written on every call, so every Profile object and every process sees the same
' values. Names compare without regard to case, and a missing value reads as "".
Public Class Profile

    Public Property DeviceTypeV As String = "Telescope"

    Private Function FilePath(ByVal DriverID As String) As String
        Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "ASCOM", DeviceTypeV & " Drivers", DriverID & ".txt")
    End Function

    Private Function Load(ByVal DriverID As String) As Dictionary(Of String, String)
        Dim values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        If IO.File.Exists(FilePath(DriverID)) Then
            For Each line As String In IO.File.ReadAllLines(FilePath(DriverID))
                Dim i As Integer = line.IndexOf("="c)
                If i >= 0 Then values(line.Substring(0, i)) = line.Substring(i + 1)
            Next
        End If
        Return values
    End Function

    Private Shared Function KeyOf(ByVal Name As String, ByVal SubKey As String) As String
        Return If(SubKey = "", Name, SubKey & "\" & Name)
    End Function

    Public Function IsRegistered(ByVal DriverID As String) As Boolean
        Return IO.File.Exists(FilePath(DriverID))
    End Function

    ''' <summary>Registers the driver, with its description as the driver's default value.</summary>
    Public Sub Register(ByVal DriverID As String, ByVal DescName As String)
        WriteValue(DriverID, "", DescName)
    End Sub

    Public Function GetValue(ByVal DriverID As String, ByVal Name As String, Optional ByVal SubKey As String = "") As String
        Dim value As String = ""
        Load(DriverID).TryGetValue(KeyOf(Name, SubKey), value)
        Return value
    End Function

    Public Sub WriteValue(ByVal DriverID As String, ByVal Name As String, ByVal Value As String, Optional ByVal SubKey As String = "")
        Dim values As Dictionary(Of String, String) = Load(DriverID)
        values(KeyOf(Name, SubKey)) = Value
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FilePath(DriverID)))
        IO.File.WriteAllLines(FilePath(DriverID), values.Select(Function(v) v.Key & "=" & v.Value))
    End Sub

    ''' <summary>A subkey is held as its default value, so creating it keeps what it already has.</summary>
    Public Sub CreateSubKey(ByVal DriverID As String, ByVal SubKey As String)
        If Not Load(DriverID).ContainsKey(KeyOf("", SubKey)) Then WriteValue(DriverID, "", "", SubKey)
    End Sub

End Class
