' Two editable combo boxes, Tc_tel and Tw_tel, serve as phone-number lists, and each has the same
' set of handlers. Gaining focus starts a timer, and its tick opens the dropdown outside the focus
' handler. Enter adds new text and moves focus to the matching fax box, Delete removes the
' selected entry and reopens the list, and leaving the box selects the first entry.
Partial Public Class FrmCheckIn
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub ComboBox3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tc_tel.GotFocus
        TimerDrop.Enabled = True
    End Sub

    Private Sub ComboBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tc_tel.KeyDown
        If e.KeyData = Keys.Enter Then
            Tc_tel.DroppedDown = False
            Dim listed As Boolean = False
            ' Each item is compared with the typed text, and a match stops the text from being
            ' added a second time.
            For i As Integer = 0 To Tc_tel.Items.Count - 1
                If Tc_tel.Items(i) = Tc_tel.Text Then
                    listed = True
                End If
            Next
            ' Empty text counts as listed, so Enter on a blank box adds nothing.
            If Tc_tel.Text = "" Then listed = True
            If listed = False Then
                Tc_tel.Items.Add(Tc_tel.Text)
            End If
            Me.Tc_fax.Focus()
        End If


        If Tc_tel.Items.Count = 0 Then Exit Sub
        If e.KeyData = Keys.Delete Then

            ' With no selection, SelectedIndex is -1 and RemoveAt throws, and the empty Catch
            ' ignores it.
            Try
                Tc_tel.Items.RemoveAt(Tc_tel.SelectedIndex)
                ' Restarting the timer reopens the dropdown on its next tick so the shortened list
                ' is shown.
                TimerDrop.Enabled = True
            Catch ex As Exception
            End Try

        End If
    End Sub

    Private Sub TimerDrop_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDrop.Tick
        ' Disabling the timer first makes each start open the list only once.
        TimerDrop.Enabled = False
        Tc_tel.DroppedDown = True
    End Sub

    Private Sub ComboBox3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tc_tel.LostFocus
        If Tc_tel.Items.Count = 0 Then Exit Sub
        Tc_tel.SelectedIndex = 0
    End Sub


    Private Sub ComboBox4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tw_tel.GotFocus
        TimerDrop2.Enabled = True
    End Sub

    ''' <summary>
    ''' This does the same as the Tc_tel handler, using TimerDrop2 and Tw_fax.
    ''' </summary>
    Private Sub ComboBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tw_tel.KeyDown
        If e.KeyData = Keys.Enter Then
            Tw_tel.DroppedDown = False
            Dim listed As Boolean = False
            For i As Integer = 0 To Tw_tel.Items.Count - 1
                If Tw_tel.Items(i) = Tw_tel.Text Then
                    listed = True
                End If
            Next
            If Tw_tel.Text = "" Then listed = True
            If listed = False Then
                Tw_tel.Items.Add(Tw_tel.Text)
            End If
            Me.Tw_fax.Focus()
        End If


        If Tw_tel.Items.Count = 0 Then Exit Sub
        If e.KeyData = Keys.Delete Then

            Try
                Tw_tel.Items.RemoveAt(Tw_tel.SelectedIndex)
                TimerDrop2.Enabled = True
            Catch ex As Exception
            End Try

        End If
    End Sub

    Private Sub TimerDrop2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDrop2.Tick
        TimerDrop2.Enabled = False
        Tw_tel.DroppedDown = True
    End Sub

    Private Sub ComboBox4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tw_tel.LostFocus
        If Tw_tel.Items.Count = 0 Then Exit Sub
        Tw_tel.SelectedIndex = 0
    End Sub

End Class
