Imports System.Threading

''' <summary>
''' Runs test bodies on one long-lived UI thread (the program's default form instances live per
''' thread) in the culture the program runs in, and answers the message boxes and dialogs the
''' program shows.
''' </summary>
Public Module Ui
    Private ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private uiThread As Thread
    Private ReadOnly unhandled As New List(Of String)

    Public Sub Run(ByVal body As Action)
        SyncLock work
            If uiThread Is Nothing Then
                uiThread = New Thread(Sub()
                                          Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("th-TH")
                                          Thread.CurrentThread.CurrentUICulture = Thread.CurrentThread.CurrentCulture
                                          ' Stands for the exception dialog: Mono would end the program instead.
                                          AddHandler Application.ThreadException, Sub(s, e) unhandled.Add("unhandled: " & e.Exception.Message)
                                          ' The program's start: login is loaded first and stays (every print reads its logo).
                                          HOTEL.My.MyProject.Forms.login.Show() : HOTEL.My.MyProject.Forms.login.Hide()
                                          For Each a In work.GetConsumingEnumerable()
                                              a()
                                          Next
                                      End Sub)
                uiThread.IsBackground = True
                uiThread.SetApartmentState(ApartmentState.STA)
                uiThread.Start()
            End If
        End SyncLock
        Dim err As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             err = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If err IsNot Nothing Then err.Throw()
    End Sub

    Public Sub Pump()
        For i As Integer = 1 To 5
            Application.DoEvents()
            Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>
    ''' Runs the action; every modal window it opens (message box or dialog) is closed as soon as it
    ''' shows. Returns their texts: the message of a message box, else the window's Name.
    ''' Exceptions the program leaves unhandled are listed too, as unhandled: message.
    ''' </summary>
    Public Function Answering(ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Using t As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.Modal OrElse f.GetType().Name.Contains("MessageBox") Then
                                           seen.Add(If(MessageText(f), f.Name))
                                           f.Close()
                                       End If
                                   Next
                               End Sub
            unhandled.Clear()
            t.Start()
            action()
            Pump()
        End Using
        seen.AddRange(unhandled)
        Return seen
    End Function

    ' Mono's message box window keeps its message in a private field.
    Private Function MessageText(ByVal f As Form) As String
        Dim fld = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Return If(fld Is Nothing, Nothing, CStr(fld.GetValue(f)))
    End Function
End Module
