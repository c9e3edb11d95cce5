' Shows one shared print dialog, using the extended style when a Windows spool folder exists, and
' returns True only when the user confirms.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Partial Module Print_Report
    Public PrintSet As New PrintDialog
    Public Function ShowPrinter() As Boolean
        If System.IO.Directory.Exists("C:\Windows\SysNative\spool\PRINTERS") Or System.IO.Directory.Exists("C:\Windows\System32\spool\PRINTERS") Then
            PrintSet.UseEXDialog = True
        Else
            PrintSet.UseEXDialog = False
        End If
        ' PrintSet keeps the chosen printer settings after this returns.
        If PrintSet.ShowDialog = DialogResult.OK Then Return True Else Return False

    End Function
End Module
