' The payment dialog of FrmCheckIn's saves: the total PTOTAl is split into cash, credit card, free,
' transfer and web. ISOK stays False when the dialog is closed without OK.
Public Class FormConfirmPay
    Public PTOTAl As Decimal = 0
    Public PCASH As Decimal = 0
    Public PCREDIT As Decimal = 0
    Public PFREE As Decimal = 0
    Public TRANN As Decimal = 0
    Public WEB As Decimal = 0
    Public ISOK As Boolean = False

    Private Sub FormConfirmPay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The default instance is shown again for every payment, so the last answer is cleared.
        ISOK = False
        PCASH = 0 : PCREDIT = 0 : PFREE = 0 : TRANN = 0 : WEB = 0
        LabelTotal.Text = Format(PTOTAl, "#,##0.00")
        TextCash.Text = Format(PTOTAl, "0.00")
        TextCredit.Text = "0.00" : TextFree.Text = "0.00" : TextTransfer.Text = "0.00" : TextWeb.Text = "0.00"
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        PCASH = Amount(TextCash) : PCREDIT = Amount(TextCredit) : PFREE = Amount(TextFree)
        TRANN = Amount(TextTransfer) : WEB = Amount(TextWeb)
        ISOK = True
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    ' A box without a number counts as 0.
    Private Shared Function Amount(ByVal box As TextBox) As Decimal
        Return If(IsNumeric(box.Text), CDec(box.Text), 0D)
    End Function
End Class
