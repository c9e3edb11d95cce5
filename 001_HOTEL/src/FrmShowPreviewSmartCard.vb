' Shows the photo the ID-card reader left in PathF (Pic.jpg or Pic.bmp) while FrmCheckIn stores it;
' the caller moves ProgressBarX1.
Public Class FrmShowPreviewSmartCard
    Public Sub loadpic()
        For Each f As String In {"Pic.jpg", "Pic.bmp"}
            If IO.File.Exists(PathF & f) Then
                ' Read into memory, so the caller can open the file again while it is shown.
                PictureBox1.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(PathF & f)))
                Exit Sub
            End If
        Next
        PictureBox1.Image = Nothing
    End Sub
End Class
