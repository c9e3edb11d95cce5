''' <summary>The booking entry of FrmAddBook for the second booking type (DATA_CONN.CONN_CD 2).</summary>
Public Class FrmAddBook2
    Public Sub New()
        InitializeComponent()
        ConnCd = 2
    End Sub
End Class
