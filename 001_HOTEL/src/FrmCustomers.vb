''' <summary>
''' Form whose Load handler and Click handlers for บันทึก and ลบ are wired up but have empty bodies,
''' so those events currently do nothing.
''' </summary>
Public Class FrmCustomers

    Private Sub บันทึก_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles บันทึก.Click

    End Sub

    Private Sub ลบ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลบ.Click

    End Sub

    Private Sub FrmCustomers_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
