Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on a thread of its own, as the program's UI thread, with a main window of its
''' own and an empty folder as g_PathDir. Modal windows are answered from a timer.
''' </summary>
Public MustInherit Class UiTest
    Implements IDisposable

    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "ReadTable.Tests-" & Guid.NewGuid.ToString("N"))

    Protected Sub New()
        Directory.CreateDirectory(Folder)
        g_PathDir = Folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>Runs body with the main window shown, and rethrows what it throws.</summary>
    Protected Shared Sub OnUiThread(ByVal body As Action(Of fmMainMenu))
        Dim failure As Exception = Nothing
        Dim ui As New Thread(Sub()
                                 Try
                                     Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException, True)
                                     Dim fm As fmMainMenu = Read_Table.My.MyProject.Forms.fmMainMenu
                                     fm.Show()
                                     body(fm)
                                     fm.Dispose()
                                 Catch ex As Exception
                                     failure = ex
                                 End Try
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        If Not ui.Join(30000) Then Throw New TimeoutException("A window was left open.")
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Answers the next modal window with this title once it shows.</summary>
    Protected Shared Sub Answer(ByVal title As String, ByVal reply As Action(Of Form))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Modal AndAlso f.Text = title Then
                                           timer.Dispose()
                                           reply(f)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Clicks the button and tells whether a message box with this title showed; it is closed.</summary>
    Protected Shared Function ShowsMessage(ByVal title As String, ByVal button As Button) As Boolean
        Dim shown As Boolean = False
        Answer(title, Sub(f)
                          shown = True
                          f.Close()
                      End Sub)
        button.PerformClick()
        Return shown
    End Function

    Protected Shared Sub LogOn(ByVal fm As fmMainMenu)
        g_Conn.User = "DEVELOPER"
        g_Conn.Password = "secret"
        Answer("SAP Logon", Sub(f) f.AcceptButton.PerformClick())
        fm.bLogin.PerformClick()
    End Sub

    ''' <summary>Logs on and reads T001 with the Display button, keeping every column.</summary>
    Protected Shared Sub Display(ByVal fm As fmMainMenu, ByVal filter As String, ByVal maxRows As Integer)
        If fm.bLogin.Text = "Login" Then LogOn(fm)
        fm.tbTable.Text = "T001"
        fm.tbFilter.Text = filter
        fm.tbMaxRow.Text = CStr(maxRows)
        If Not File.Exists(Path.Combine(g_PathDir, "Profile", "dgvData-T001.soldera")) Then
            Answer("Hide / Show Fields", Sub(f) CType(f, fmHideShowField).bOK.PerformClick())
        End If
        fm.bDisplay.PerformClick()
    End Sub

    Protected Shared Function VisibleCells(ByVal grid As DataGridView, ByVal column As Integer) As String
        Dim cells As New List(Of String)
        For Each row As DataGridViewRow In grid.Rows
            If row.Visible Then cells.Add(CStr(row.Cells(column).Value))
        Next
        Return String.Join(",", cells)
    End Function
End Class
