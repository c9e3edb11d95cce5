''' <summary>
''' A form that routes CheckBoxX1 check-state changes to a handler performing no action.
''' </summary>
Public Class Form1

    Private Sub CheckBoxX1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxX1.CheckedChanged

    End Sub
End Class
