''' <summary>
''' Each test runs in a new empty working folder, where the program opens mcdata.mdb, and has its
''' message boxes answered by a timer, which ticks inside the box's own modal loop.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "belvilor-" & Path.GetRandomFileName())
    Private ReadOnly previousFolder As String = Environment.CurrentDirectory
    Private WithEvents answerer As New Timer With {.Interval = 50}
    ''' <summary>The texts of the message boxes answered so far.</summary>
    Protected ReadOnly Messages As New List(Of String)
    ''' <summary>The button the next message boxes are answered with.</summary>
    Protected Answer As String = "OK"
    ''' <summary>Runs while a message box shows, before it is answered.</summary>
    Protected WhileMessageShows As Action = Sub() Return

    Protected Sub New()
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        answerer.Start()
    End Sub

    Private Sub answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles answerer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If box.GetType().Name = "MessageBoxForm" AndAlso box.DialogResult = DialogResult.None Then
                Messages.Add(CStr(Field(box, "msgbox_text")))
                WhileMessageShows()
                CType(Field(box, "buttons"), Button()).First(Function(b) b IsNot Nothing AndAlso b.Text.Replace("&", "") = Answer).PerformClick()
            ElseIf box.GetType().Name = "DialogForm" AndAlso box.Visible AndAlso box.DialogResult = DialogResult.None Then
                ' A common dialog, such as the print dialog: recorded by its title.
                Messages.Add(box.Text)
                Buttons(box).First(Function(b) b.Text.Replace("&", "") = Answer).PerformClick()
            End If
        Next
    End Sub

    Private Shared Function Buttons(ByVal parent As Control) As IEnumerable(Of Button)
        Return parent.Controls.OfType(Of Button)().Concat(parent.Controls.Cast(Of Control)().SelectMany(Function(c) Buttons(c)))
    End Function

    Private Shared Function Field(ByVal box As Form, ByVal name As String) As Object
        Return box.GetType().GetField(name, NonPublic).GetValue(box)
    End Function

    ''' <summary>Lets the forms handle what is queued for them.</summary>
    Protected Shared Sub Pump()
        For i As Integer = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>
    ''' Types into a combo's edit box as the keyboard does under Mono: each key goes down on the combo,
    ''' is pressed in the edit box, which drops the combo's selected index, and replaces the text selected.
    ''' "\b" stands for Backspace.
    ''' </summary>
    Protected Shared Sub Type(ByVal combo As ComboBox, ByVal keys As String)
        Dim box As TextBox = CType(GetType(ComboBox).GetField("textbox_ctrl", NonPublic).GetValue(combo), TextBox)
        box.SelectAll()
        For Each key As Char In keys.Replace("\b", ChrW(8))
            GetType(Control).GetMethod("OnKeyDown", NonPublic).Invoke(combo, {New KeyEventArgs(If(key = ChrW(8), Windows.Forms.Keys.Back, CType(AscW(Char.ToUpper(key)), Windows.Forms.Keys)))})
            GetType(Control).GetMethod("OnKeyPress", NonPublic).Invoke(box, {New KeyPressEventArgs(key)})
            If key <> ChrW(8) Then
                box.SelectedText = key
            ElseIf box.SelectionLength > 0 Then
                box.SelectedText = ""
            Else
                box.Text = box.Text.Remove(box.Text.Length - 1)
            End If
        Next
    End Sub

    Private Const NonPublic As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ''' <summary>
    ''' Whether the screen turns white (or not white) at a point within two seconds, as windows are
    ''' raised and drawn: the invoice view is white, the other windows are not.
    ''' </summary>
    Protected Shared Function ScreenTurns(ByVal point As Drawing.Point, ByVal white As Boolean) As Boolean
        For i As Integer = 1 To 100
            Application.DoEvents()
            Using shot As New Drawing.Bitmap(1, 1), g As Drawing.Graphics = Drawing.Graphics.FromImage(shot)
                g.CopyFromScreen(point, Drawing.Point.Empty, shot.Size)
                If (shot.GetPixel(0, 0).ToArgb() = Drawing.Color.White.ToArgb()) = white Then Return True
            End Using
            Threading.Thread.Sleep(20)
        Next
        Return False
    End Function

    ''' <summary>Creates mcdata.mdb as the program's first start does, then runs the given SQL on it.</summary>
    Protected Shared Sub NewDatabase(ByVal ParamArray statements() As String)
        Assert.True(Database.CreateAccessDatabase("mcdata.mdb") And Database.initializeNewDatabase())
        For Each statement As String In statements
            Execute(statement)
        Next
    End Sub

    Protected Shared Sub Execute(ByVal sql As String, ByVal ParamArray values() As Object)
        Using connection As New SqliteConnection("Data Source=mcdata.mdb"), command As New SqliteCommand(sql, connection)
            connection.Open()
            For Each value As Object In values
                command.Parameters.AddWithValue(Nothing, value)
            Next
            command.ExecuteNonQuery()
        End Using
    End Sub

    Protected Shared Function Query(ByVal sql As String) As DataTable
        Using adapter As New SqliteDataAdapter(sql, "Data Source=mcdata.mdb")
            Dim table As New DataTable()
            adapter.Fill(table)
            Return table
        End Using
    End Function

    ''' <summary>Starts the main window as Form1's Sub Main does and waits until it has loaded.</summary>
    Protected Function StartProgram() As Form1
        Dim main As New Form1
        main.Show()
        Pump()
        Return main
    End Function

    ''' <summary>
    ''' Clicks a button that opens a modal dialog and, once the dialog shows, runs the steps on it from
    ''' inside its modal loop. A failing step closes the dialog and fails the test when the click returns.
    ''' </summary>
    Protected Shared Sub WithDialog(Of T As Form)(ByVal opener As Button, ByVal steps As Action(Of T))
        Dim failure As Exception = Nothing
        Dim waiter As New Timer With {.Interval = 50}
        AddHandler waiter.Tick,
            Sub()
                Dim dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                If dialog Is Nothing OrElse Not dialog.Visible Then Return
                waiter.Stop()
                Try
                    steps(dialog)
                Catch ex As Exception
                    failure = ex
                End Try
                If dialog.Visible Then dialog.Close()
            End Sub
        waiter.Start()
        opener.PerformClick()
        waiter.Dispose()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        answerer.Dispose()
        ' Disposing the invoice control window opens a fresh main window, so this goes round
        ' until no window is left.
        For round As Integer = 1 To 5
            For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                open.Dispose()
            Next
        Next
        Environment.CurrentDirectory = previousFolder
        Directory.Delete(folder, True)
    End Sub
End Class
