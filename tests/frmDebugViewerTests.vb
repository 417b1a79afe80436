Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports dbgViewer_SQLite
Imports Mono.Data.Sqlite
Imports Xunit

' Drives the main window, the default instance as the program starts it, through its menus and
' button. Modal dialogs are answered from a timer that runs inside their own message loop.
Public Class frmDebugViewerTests
    Implements IDisposable

    ''' <summary>
    ''' Taken from My.Forms because frmSQLEditor reads and writes f_strSQL on the default instance.
    ''' Once that instance is disposed, as Quit does, the next access creates a new one, so later
    ''' tests still get a live window.
    ''' </summary>
    Private ReadOnly viewer As frmDebugViewer = dbgViewer_SQLite.My.MyProject.Forms.frmDebugViewer
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread's message loop, so it still fires while a click
    ''' is blocked inside ShowDialog; 50 ms is the polling gap.
    ''' </summary>
    Private ReadOnly timer As New Timer With {.Interval = 50}
    ''' <summary>
    ''' Set by OnNextDialog before the click that opens the dialog, because that click returns only
    ''' once the dialog has closed.
    ''' </summary>
    Private nextAnswer As Action(Of Form)

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test hooks the timer afresh and shows the
    ''' window, which runs its Load, before acting.
    ''' </summary>
    Public Sub New()
        AddHandler timer.Tick, AddressOf AnswerDialog
        viewer.Show()
    End Sub

    ''' <summary>
    ''' After Quit the window is already disposed, so closing it again is skipped.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
        If Not viewer.IsDisposed Then viewer.Close()
    End Sub

    ''' <summary>
    ''' Must be called before the click that opens the dialog, because after that the test thread
    ''' stays in the modal loop until something closes the dialog.
    ''' </summary>
    Private Sub OnNextDialog(ByVal answer As Action(Of Form))
        nextAnswer = answer
        timer.Start()
    End Sub

    ''' <summary>
    ''' Ticks that come before any modal form is open return early and leave the timer running. Once
    ''' a modal form is found, the timer stops first, so the answer runs only once.
    ''' </summary>
    Private Sub AnswerDialog(ByVal sender As Object, ByVal e As EventArgs)
        Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
        If dialog Is Nothing Then Return
        timer.Stop()
        nextAnswer(dialog)
    End Sub

    ''' <summary>
    ''' Types into whichever control has focus, the input box of the prompt, and presses the accept
    ''' button. A dialog whose AcceptButton is not a Button would throw here.
    ''' </summary>
    Private Shared Sub Answer(ByVal dialog As Form, ByVal text As String)
        dialog.ActiveControl.Text = text
        CType(dialog.AcceptButton, Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Only direct children are read, joined with bars, so assertions look for a piece with
    ''' Contains; text inside nested containers is not gathered.
    ''' </summary>
    Private Shared Function Texts(ByVal dialog As Form) As String
        Return String.Join("|", dialog.Controls.Cast(Of Control).Select(Function(c) c.Text))
    End Function

    ''' <summary>
    ''' GetTempFileName leaves an empty file, which SQLite opens as a new database. Because id is
    ''' INTEGER PRIMARY KEY, the rows get id 1 for a and id 2 for b, which the ORDER BY and WHERE id
    ''' = 2 queries below depend on.
    ''' </summary>
    Private Shared Function MakeDataBase() As String
        Dim file = Path.GetTempFileName()
        Using connection As New SqliteConnection("Data Source=" & file)
            connection.Open()
            Using command As New SqliteCommand("CREATE TABLE t(id INTEGER PRIMARY KEY, name TEXT); INSERT INTO t(name) VALUES (@first), (@second)", connection)
                command.Parameters.AddWithValue("@first", "a")
                command.Parameters.AddWithValue("@second", "b")
                command.ExecuteNonQuery()
            End Using
        End Using
        Return file
    End Function

    ''' <summary>
    ''' Skips the grid's trailing new-row placeholder; the grid must have a column called name.
    ''' </summary>
    Private Function Names() As String()
        Return (From row As DataGridViewRow In viewer.DataGridView1.Rows Where Not row.IsNewRow Select CStr(row.Cells("name").Value)).ToArray()
    End Function

    <Fact>
    Public Sub SelectDataBase_ShowsThePathAndTheNextStartRestoresIt()
        ' The dialog is answered with the new file's path. The second window is a separate
        ' instance, so its label can only show the path if the selection was kept beyond the first
        ' window.
        Dim db = MakeDataBase()
        OnNextDialog(Sub(d) Answer(d, db))
        viewer.mnuSelectDataBase.PerformClick()
        Assert.Equal(db, viewer.lblDataBaseFileName.Text)
        Using restarted As New frmDebugViewer
            restarted.Show()
            Assert.Equal("デバッグビューワ for SQLite", restarted.Text)
            Assert.Equal(db, restarted.lblDataBaseFileName.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SqlEditor_HandsTheStatementBackAndCancelKeepsIt()
        ' Descending id turns the a, b order from MakeDataBase into b, a, which proves the
        ' statement from the editor was run.
        Const SQL As String = "SELECT name FROM t ORDER BY id DESC"
        Dim reopened As String = Nothing
        viewer.f_strDataBaseFile = MakeDataBase()
        OnNextDialog(Sub(d)
                         CType(d, frmSQLEditor).txtSQL.Text = SQL
                         CType(d, frmSQLEditor).cmdOK.PerformClick()
                     End Sub)
        viewer.mnuSqlEditor.PerformClick()
        Assert.Equal({"b", "a"}, Names())
        ' The second editor must open with the stored statement. Its edit to SELECT 1 is
        ' cancelled, so neither f_strSQL nor the grid may change.
        OnNextDialog(Sub(d)
                         reopened = CType(d, frmSQLEditor).txtSQL.Text
                         CType(d, frmSQLEditor).txtSQL.Text = "SELECT 1"
                         CType(d, frmSQLEditor).cmdCancel.PerformClick()
                     End Sub)
        viewer.mnuSqlEditor.PerformClick()
        Assert.Equal(SQL, reopened)
        Assert.Equal({"b", "a"}, Names())
    End Sub

    <Fact>
    Public Sub SqlEditor_WithoutDataBase_ShowsTheMessageInstead()
        Dim shown As Form = Nothing
        ' With no database file chosen, the menu item is expected to show a message captioned with
        ' the window title instead of the editor.
        viewer.f_strDataBaseFile = ""
        OnNextDialog(Sub(d)
                         shown = d
                         d.Close()
                     End Sub)
        viewer.mnuSqlEditor.PerformClick()
        Assert.IsNotType(Of frmSQLEditor)(shown)
        Assert.Equal("デバッグビューワ for SQLite", shown.Text)
    End Sub

    <Fact>
    Public Sub Refresh_ShowsTheRowsAndWithoutSqlDoesNothing()
        viewer.f_strDataBaseFile = MakeDataBase()
        viewer.cmdRefresh.PerformClick()
        ' Refresh without a statement is expected to leave the grid unbound; with id = 2, only row
        ' b matches.
        Assert.Null(viewer.DataGridView1.DataSource)
        viewer.f_strSQL = "SELECT name FROM t WHERE id = 2"
        viewer.cmdRefresh.PerformClick()
        Assert.Equal({"b"}, Names())
    End Sub

    <Fact>
    Public Sub IconItems_SetTheWindowIconOfTheirColour()
        For Each item In {Tuple.Create(viewer.mnuIconBlue, Color.Blue), Tuple.Create(viewer.mnuIconRed, Color.Red),
                          Tuple.Create(viewer.mnuIconYellow, Color.Yellow), Tuple.Create(viewer.mnuIconGreen, Color.Green),
                          Tuple.Create(viewer.mnuIconWhite, Color.White), Tuple.Create(viewer.mnuIconBlack, Color.Black)}
            item.Item1.PerformClick()
            ' ARGB values are compared because a named Color such as Color.Blue never equals the
            ' unnamed colour GetPixel returns, even with the same channels. The pixel at 16, 16
            ' must be exactly the item's colour.
            Assert.Equal(item.Item2.ToArgb(), viewer.Icon.ToBitmap().GetPixel(16, 16).ToArgb())
        Next
    End Sub

    <Fact>
    Public Sub ChangeTitle_TakesANonBlankAnswerOnly()
        OnNextDialog(Sub(d) Answer(d, "My Viewer"))
        viewer.mnuChangeTitle.PerformClick()
        Assert.Equal("My Viewer", viewer.Text)
        ' A blank answer and a cancelled prompt must both leave the title set by the first answer.
        OnNextDialog(Sub(d) Answer(d, "   "))
        viewer.mnuChangeTitle.PerformClick()
        OnNextDialog(Sub(d) CType(d.CancelButton, Button).PerformClick())
        viewer.mnuChangeTitle.PerformClick()
        Assert.Equal("My Viewer", viewer.Text)
    End Sub

    <Fact>
    Public Sub About_ShowsNameVersionCopyrightAndLink()
        Dim shown As String = Nothing
        OnNextDialog(Sub(d)
                         shown = Texts(d)
                         d.Close()
                     End Sub)
        viewer.mnuAbout.PerformClick()
        For Each part In {"デバッグビューワ for SQLite", "1.0.0", "ZENVAVEX 2009-2011", "http://blog.example/blog-entry-94.html"}
            Assert.Contains(part, shown)
        Next
    End Sub

    <Fact>
    Public Sub Quit_ClosesTheWindow()
        ' Quit must dispose the default instance, not just hide it; Dispose and My.Forms both
        ' check IsDisposed afterwards.
        viewer.mnuQuit.PerformClick()
        Assert.True(viewer.IsDisposed)
    End Sub

    ' Needs www.example pointed at this machine (.ci/run does it) and port 21 free.
    ' The FTP account comes from tests/App.config, as the program's comes from src/App.config.
    <Fact>
    Public Sub Start_WithANewerVersionOnTheServer_ShowsBothVersions()
        Dim root = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName(), "Version")).Parent.FullName
        File.WriteAllText(Path.Combine(root, "Version", "dbgViewer_SQLite.txt"), "99.0")
        Dim shown As String = Nothing
        Using server = Process.Start("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p 21 -u tester -P test-password -d " & root)
            Try
                ' Polls the port up to 50 times, 100 ms apart (about five seconds), so the viewer
                ' does not start before the FTP server accepts connections. If the server never
                ' accepts, the loop just ends and the assertions fail.
                For i = 1 To 50
                    Try
                        Using New Net.Sockets.TcpClient("127.0.0.1", 21)
                        End Using
                        Exit For
                    Catch ex As Net.Sockets.SocketException
                        Threading.Thread.Sleep(100)
                    End Try
                Next
                OnNextDialog(Sub(d)
                                 shown = Texts(d)
                                 d.Close()
                             End Sub)
                ' Showing a new window runs its Load, which is expected to open the version dialog
                ' modally; the timer answer reads the dialog's texts and closes it.
                Using started As New frmDebugViewer
                    started.Show()
                End Using
            Finally
                ' Killed in Finally so the server does not outlive a failing test and hold port
                ' 21.
                server.Kill()
            End Try
        End Using
        ' Both the running version and the server's version must appear in the dialog.
        Assert.Contains("1.0.0.0", shown)
        Assert.Contains("99.0", shown)
    End Sub
End Class
