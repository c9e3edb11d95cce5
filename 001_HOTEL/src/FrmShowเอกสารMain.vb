' Shows one recorded identity document (a_scanDoc row showID) and its scanned file, if any.
Public Class FrmShowเอกสารMain
    ''' <summary>
    ''' The a_scanDoc idx to show; it must be set before the form loads, and it is also the base
    ''' name of the scanned file.
    ''' </summary>
    Public showID As String = ""

    Private Sub FrmShowเอกสารMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As DataSet = connect("SELECT doctype_short, doc_no FROM a_scanDoc WHERE idx = @p0", showID)
        ' With no matching row, the label keeps its designer text.
        If ds.Tables(0).Rows.Count <> 0 Then LabelDoc.Text = ds.Tables(0).Rows(0)("doctype_short") & " " & ds.Tables(0).Rows(0)("doc_no")
        Dim dir As String = PathF & "scan"
        If IO.Directory.Exists(dir) Then
            ' Each file named showID with any extension is loaded in turn, so the one GetFiles
            ' lists last stays shown.
            For Each f As String In IO.Directory.GetFiles(dir, showID & ".*")
                ' The bytes are copied into memory, so the file is not held open while it is
                ' shown.
                PictureBox1.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(f)))
            Next
        End If
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
End Class
