' Part of the main form that keeps class-wide shared strings: a driver identifier, its
' description, and four further values that start out empty.
Partial Public Class main_frm
    Inherits System.Windows.Forms.Form

    Private Shared s_csDriverID As String = "ASCOM.QuavaRen.Focuser"
    Private Shared s_csDriverDescription As String = "QuavaRen Focuser"
    Private Shared P1Val As String = ""
    Private Shared P2Val As String = ""
    Private Shared P3Val As String = ""
    Private Shared P4Val As String = ""

    Private Sub main_frm_Click(sender As System.Object, e As System.EventArgs) Handles Me.Click

    End Sub

End Class
