' Second confirmation of FrmCheckIn's save when more is paid than is owed; the caller puts the
' amount over in LabelName. ISOK is True only after OK.
Public Class FormConfirmOverBill
    Public ISOK As Boolean = False

    Private Sub FormConfirmOverBill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ISOK = False
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ISOK = True
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub
End Class
