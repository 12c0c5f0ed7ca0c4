Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

''' <summary>
''' Drives the program's modal forms as a user would: a timer on the test's thread hands each
''' step, in turn, the newest visible form once it is of the kind that the step waits for.
''' </summary>
Friend Class Ui
    Private ReadOnly steps As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private failure As Exception
    Private pending As Boolean
    Private ReadOnly running As New List(Of Form)
    Private deadline As Date

    Friend Function [On](Of T As Form)(ByVal act As Action(Of T)) As Ui
        steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
            Function(f) TypeOf f Is T, Sub(f) act(DirectCast(f, T))))
        Return Me
    End Function

    ''' <summary>A message box: its text goes to check, then it is closed.</summary>
    Friend Function Box(ByVal check As Action(Of String)) As Ui
        steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
            Function(f) f.GetType().Name = "MessageBoxForm",
            Sub(f)
                check(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                f.DialogResult = DialogResult.OK
            End Sub))
        Return Me
    End Function

    ''' <summary>A file dialog, answered with the path and its accept button.</summary>
    Friend Function File(ByVal path As String) As Ui
        steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
            Function(f) f.GetType().Name = "DialogForm",
            Sub(f)
                Dim name As ComboBox = Find(Of ComboBox)(f).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox))
                name.Text = path
                DirectCast(f.AcceptButton, Button).PerformClick()
            End Sub))
        Return Me
    End Function

    ''' <summary>The menu picks the question file at path.</summary>
    Friend Function Pick(ByVal path As String) As Ui
        Return [On](Of frmMenu)(Sub(m) m.btnFileSelect.PerformClick()).File(path)
    End Function

    ''' <summary>やめる on the menu.</summary>
    Friend Function Quit() As Ui
        Return [On](Of frmMenu)(Sub(m) m.btnQuit.PerformClick())
    End Function

    ''' <summary>Runs start (the program's loop or a dialog) until it returns; fails if a step failed or never ran.</summary>
    Friend Sub Run(ByVal start As Action)
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(s, e) If failure Is Nothing Then failure = e.Exception
        deadline = Now.AddSeconds(30)
        AddHandler Application.ThreadException, onError
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, AddressOf Tick
            timer.Start()
            start()
        End Using
        RemoveHandler Application.ThreadException, onError
        If failure IsNot Nothing Then Throw New Exception("A step failed: " & failure.Message, failure)
        Assert.True(steps.Count = 0, steps.Count & " steps never ran")
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim shown As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToList()
        If failure Is Nothing AndAlso Now > deadline Then
            failure = New TimeoutException("Waiting with " & String.Join(", ", shown.Select(Function(f) f.GetType().Name)) & " shown")
        End If
        If failure IsNot Nothing Then
            ' Close everything so that the program's loop returns.
            For Each f As Form In shown
                f.Close()
            Next
            Return
        End If
        If pending OrElse steps.Count = 0 OrElse shown.Count = 0 Then Return
        ' A form whose step is still running waits for that step, not for the next one.
        Dim top As Form = shown.Last()
        If running.Contains(top) OrElse Not steps.Peek().Key(top) Then Return
        Dim act As Action(Of Form) = steps.Dequeue().Value
        pending = True
        ' Run outside the tick, so that the timer goes on inside the dialogs that the step opens.
        top.BeginInvoke(New MethodInvoker(
            Sub()
                pending = False
                running.Add(top)
                Try
                    act(top)
                Catch ex As Exception
                    If failure Is Nothing Then failure = ex
                Finally
                    running.Remove(top)
                End Try
            End Sub))
    End Sub

    Friend Shared Function Find(Of T As Control)(ByVal parent As Control) As IEnumerable(Of T)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) If(TypeOf c Is T, {DirectCast(c, T)}, {}).Concat(Find(Of T)(c)))
    End Function

    ''' <summary>A new question file in a temporary folder, made from the program's own blank file.</summary>
    Friend Shared Function NewFile() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(folder)
        Dim file As String = Path.Combine(folder, "q.mdb")
        IO.File.WriteAllBytes(file, Global.QuizExecute.My.Resources.QList)
        Return file
    End Function

    ''' <summary>A question whose texts are made from head: STATEMENT head?, SELECT1 to 4 head1 to head4.</summary>
    Friend Shared Sub AddQuestion(ByVal file As String, ByVal id As Integer, ByVal head As String, ByVal answer As Integer,
                                  Optional ByVal miss As Integer = 0, Optional ByVal tries As Integer = 0, Optional ByVal comment As String = "{\rtf1 }")
        Sql(file, "INSERT INTO T_QList (ID, HEAD, STATEMENT, SELECT1, SELECT2, SELECT3, SELECT4, ANSWER, MISS, TRY, COMMENT) " &
            "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", id, head, head & "?", head & "1", head & "2", head & "3", head & "4", answer, miss, tries, comment)
    End Sub

    ''' <summary>Runs sql on the question file; the rows that it returns, each as an array.</summary>
    Friend Shared Function Sql(ByVal file As String, ByVal text As String, ParamArray values() As Object) As List(Of Object())
        Dim rows As New List(Of Object())
        Using con As New SqliteConnection("Data Source=" & file), com As New SqliteCommand(text, con)
            For Each v As Object In values
                com.Parameters.Add(New SqliteParameter() With {.Value = v})
            Next
            con.Open()
            Using r As SqliteDataReader = com.ExecuteReader()
                While r.Read()
                    Dim row(r.FieldCount - 1) As Object
                    r.GetValues(row)
                    rows.Add(row)
                End While
            End Using
        End Using
        Return rows
    End Function
End Class
