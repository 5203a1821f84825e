<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test gets a profile and a unit memory of its own, in a fresh folder, and a main_frm shown
''' as the program shows it. Message boxes are closed as they open, and their texts kept.
''' </summary>
Public MustInherit Class FormTests
    Implements IDisposable

    Protected Shared ReadOnly Home As String = IO.Path.Combine(IO.Path.GetTempPath(), "quavaren-tests")
    Protected Shared ReadOnly UnitFile As String = IO.Path.Combine(Home, "unit.txt")
    Protected ReadOnly Messages As New List(Of String)
    Protected form As main_frm
    Private ReadOnly closer As New Timer With {.Interval = 50}

    Protected Sub New()
        If IO.Directory.Exists(Home) Then IO.Directory.Delete(Home, True)
        IO.Directory.CreateDirectory(Home)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Home)
        Environment.SetEnvironmentVariable("FOCUSER_UNIT_FILE", UnitFile)
        Environment.SetEnvironmentVariable("FOCUSER_UNIT_UNPLUGGED", "0")
        AddHandler closer.Tick, AddressOf CloseMessageBoxes
        closer.Start()
    End Sub

    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Messages.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
            box.Close()
        Next
    End Sub

    Protected Function Open() As main_frm
        form = New main_frm()
        form.Show()
        Return form
    End Function

    ''' <summary>Opens the window with the unit's memory given as name=value lines, and clicks Connect.</summary>
    Protected Function Connected(Optional unit As String = "") As main_frm
        IO.File.WriteAllText(UnitFile, unit)
        Open().btnConnect.PerformClick()
        Return form
    End Function

    Protected Shared Function Profile() As ASCOM.Helper.Profile
        Return New ASCOM.Helper.Profile With {.DeviceTypeV = "Focuser"}
    End Function

    Protected Shared Function Setting(name As String) As String
        Return Profile().GetValue("ASCOM.QuavaRen.Focuser", name)
    End Function

    Protected Shared Sub Store(name As String, value As String)
        Profile().WriteValue("ASCOM.QuavaRen.Focuser", name, value)
    End Sub

    ''' <summary>What the unit holds in its memory under this name.</summary>
    Protected Shared Function Unit(name As String) As Integer
        Return IO.File.ReadAllLines(UnitFile).Where(Function(l) l.StartsWith(name & "=")).Select(Function(l) CInt(Val(l.Substring(name.Length + 1)))).Single()
    End Function

    ''' <summary>Raises a control's or timer's event as Windows Forms does, through its On method.</summary>
    Protected Shared Sub Raise(target As Object, eventName As String, Optional e As EventArgs = Nothing)
        target.GetType().GetMethod("On" & eventName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).Invoke(target, {If(e, EventArgs.Empty)})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        If form IsNot Nothing Then form.Dispose()
    End Sub

End Class
