Imports System.Collections.Concurrent
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test body on one long-lived STA thread, as the program runs its forms on its one UI
''' thread: the forms' default instances (My.Forms) belong to the thread that made them.
''' </summary>
Friend Module UI

    Private ReadOnly mWork As New BlockingCollection(Of Action)
    Private ReadOnly mThread As Thread = StartThread()

    Private Function StartThread() As Thread
        Dim t As New Thread(Sub()
                                For Each a As Action In mWork.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    ''' <summary>Runs body on the UI thread with frmMain shown and calculated on its defaults.</summary>
    Friend Sub Run(body As Action)
        Dim err As Exception = Nothing
        Dim done As New ManualResetEventSlim
        mWork.Add(Sub()
                      Try
                          Main.Show()
                          Main.cboDeviceType.SelectedIndex = 0
                          ' A fresh ShowDevice resets every list to its default.
                          Main.cboDeviceType.SelectedIndex = 1
                          Main.cboDeviceType.SelectedIndex = 0
                          body()
                      Catch ex As Exception
                          err = ex
                      Finally
                          done.Set()
                      End Try
                  End Sub)
        ' A window left open would block the thread for good: fail instead of hanging.
        If Not done.Wait(TimeSpan.FromMinutes(1)) Then Throw New TimeoutException("The UI thread is blocked.")
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    Friend ReadOnly Property Forms As ASDCalc.My.MyProject.MyForms
        Get
            Return ASDCalc.My.MyProject.Forms
        End Get
    End Property

    Friend ReadOnly Property Main As ASDCalc.frmMain
        Get
            Return Forms.frmMain
        End Get
    End Property

    Friend ReadOnly Property Strings As ASDCalc.frmStrings
        Get
            Return Forms.frmStrings
        End Get
    End Property

    ''' <summary>
    ''' Runs action; each modal window it opens is handed to onModal (by default closed) from a
    ''' timer tick. Returns the texts of the message boxes met on the way, in order.
    ''' </summary>
    Friend Function Modal(action As Action, Optional onModal As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim seen As New HashSet(Of Form)
        Using t As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If f.Modal AndAlso f.Visible AndAlso seen.Add(f) Then
                                           Dim text As String = MessageText(f)
                                           If text IsNot Nothing Then texts.Add(text)
                                           ' Posted, so that a window it opens in turn is met by a later tick.
                                           f.BeginInvoke(Sub() If onModal Is Nothing Then f.Close() Else onModal(f))
                                       End If
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
        Return texts
    End Function

    ''' <summary>The texts of one column of a result grid, row by row.</summary>
    Friend Function Column(grid As DataGridView, index As Integer) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(index).Value)).ToArray()
    End Function

    ''' <summary>Makes a cell current, as a click on it does, and raises the grid's cell event.</summary>
    Friend Sub CellEvent(grid As DataGridView, handler As String, column As Integer, row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        Raise(grid, handler, New DataGridViewCellEventArgs(column, row))
    End Sub

    ''' <summary>Raises a control's event through its protected On... method, as a user action does.</summary>
    Friend Sub Raise(c As Control, handler As String, e As EventArgs)
        c.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>The message of a message box window, or Nothing for any other window.</summary>
    Friend Function MessageText(f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(field Is Nothing, Nothing, CStr(field.GetValue(f)))
    End Function

End Module
