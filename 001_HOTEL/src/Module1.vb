Imports System.Data.SqlClient

' The program's shared module: the database entry point and the globals the forms share.
Partial Module Module1
    ' The current user, set by login.
    Public loginName As String = ""
    ' True while a room dialog or check-in form is open.
    Public CodeErr As Boolean = False
    ' "CheckIn", "Book" or "": set before FrmCheckIn is shown.
    Public checkin_mode As String = ""
    ' Set after a save: the room map reloads.
    Public IsListroom As Boolean = False
    ' The trial edition's limit stays in force.
    Public Const IS_TRIAL As Boolean = True
    ' The program folder, ending in "\", and a writable work folder, ending in the system's separator
    ' (the prints save the logo there through libgdiplus, which takes a path as it is).
    Public Path_Program As String = Application.StartupPath & "\"
    Public PathF As String = IO.Path.Combine(IO.Path.GetTempPath(), "HOTEL") & IO.Path.DirectorySeparatorChar

    ' Runs one SQL text against the database (connection string from My.Settings) and returns its
    ' rows; always a DataSet with Tables(0). Statements that return no rows (UPDATE, INSERT, DELETE)
    ' are run all the same. Values given after the text go in as parameters @p0, @p1, ...
    ' A failure is shown to the user and an empty Tables(0) comes back.
    Public Function connect(ByVal sql As String, ByVal ParamArray values() As Object) As DataSet
        Dim ds As New DataSet
        Try
            Using cn As New SqlConnection(My.Settings.HOTELConnectionString), cmd As New SqlCommand(sql, cn)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
                Next
                Using da As New SqlDataAdapter(cmd)
                    da.Fill(ds)
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "connect", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        If ds.Tables.Count = 0 Then ds.Tables.Add()
        Return ds
    End Function
End Module
