' Records an identity document of a guest (a_scanDoc): its kind, its number (Tname) and a copy of
' the scanned file under PathF\scan, named by the row's idx. Without a customer (cust_no "") the
' row is kept as "Temp" under the bill's Temp_no, as FrmCheckIn's RefreshScan looks it up.
' With DocumentScan set (FrmCheckIn_EditOnly) the row goes to DocumentScan, under cust_no or Temp_no.
Public Class FrmAddSaveImage
    Public Temp_no As String = ""
    Public cust_no As String = ""
    Public DocumentScan As Boolean = False

    Private Sub ButtonFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFile.Click
        Using d As New OpenFileDialog
            If d.ShowDialog() = DialogResult.OK Then TextFile.Text = d.FileName
        End Using
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        Dim idx As String = Guid.NewGuid().ToString("N")
        If TextFile.Text <> "" Then
            IO.Directory.CreateDirectory(PathF & "scan")
            IO.File.Copy(TextFile.Text, PathF & "scan\" & idx & IO.Path.GetExtension(TextFile.Text))
        End If
        If DocumentScan Then
            connect("INSERT INTO DocumentScan (ID, cus_ID, nameDoc, Category_Name, Doc_Date) VALUES (@p0, @p1, @p2, @p3, @p4)",
                    idx, If(cust_no = "", Temp_no, cust_no), Tname.Text, ComboBox1.Text, Date.Now)
        Else
            connect("INSERT INTO a_scanDoc (idx, cust_no, temp_no, doctype_short, doc_no) VALUES (@p0, @p1, @p2, @p3, @p4)",
                    idx, If(cust_no = "", "Temp", cust_no), Temp_no, ComboBox1.Text, Tname.Text)
        End If
        Me.Close()
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
End Class
