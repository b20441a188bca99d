Imports System.IO
Imports Mono.Data.Sqlite

' The forms share one display and the config module, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: a new database made from the shipped schema, with config.Strcon pointed at it,
''' and an answerer for the message boxes and input boxes that the forms open.
''' </summary>
Public Module TestDb
    Public Answers As New Queue(Of Object)
    Public Shown As New List(Of String)
    ' A WinForms timer ticks only in the message loop of the thread that made it, and xunit may run
    ' each test on another thread.
    <ThreadStatic> Private answerTimer As Timer
    Private dbFile As String

    ''' <summary>Makes a fresh database and runs each SQL statement given on it.</summary>
    Public Sub NewDatabase(ByVal ParamArray seed() As String)
        dbFile = Path.Combine(Path.GetTempPath(), "elletra-" & Guid.NewGuid().ToString("N") & ".mdb")
        Using cn As New SqliteConnection("Data Source=" & dbFile)
            cn.Open()
            Dim schema As String = System.IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BCTDatabase.sql"))
            For Each sql As String In New String() {schema}.Concat(seed)
                Using cmd As New SqliteCommand(sql, cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        config.Strcon = "Provider=Microsoft.ACE.OLEDB.12.0;data source=" & dbFile & ";jet OLEDB:Database Password=x"
        Answers.Clear()
        Shown.Clear()
    End Sub

    ''' <summary>
    ''' The next dialogs are answered in this order: a button's text, "=text" for an input box, or
    ''' "#n" to double-click row n of a pick-list ("#-1" closes any form), or an Action(Of Form).
    ''' </summary>
    Public Sub Answer(ByVal ParamArray buttons() As Object)
        For Each b As Object In buttons
            Answers.Enqueue(b)
        Next
        If answerTimer Is Nothing Then
            answerTimer = New Timer With {.Interval = 50}
            AddHandler answerTimer.Tick, AddressOf answerTimer_Tick
            answerTimer.Start()
        End If
    End Sub

    Private Sub answerTimer_Tick(ByVal sender As Object, ByVal e As EventArgs)
        ' Only the topmost dialog is answered: the one opened last.
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal And x.Visible).Reverse().Take(1).ToList()
            Dim texts As New List(Of String)
            Dim buttons As New List(Of Button)
            Collect(f, texts, buttons)
            Dim message = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If message IsNot Nothing Then texts.Add(message.GetValue(f))
            Shown.Add(f.Text & "|" & String.Join("|", texts))
            Dim reply As Object = If(Answers.Count > 0, Answers.Dequeue(), "")
            If TypeOf reply Is Action(Of Form) Then
                CType(reply, Action(Of Form))(f)
                Continue For
            End If
            Dim wanted As String = reply
            If wanted.StartsWith("#") Then
                ' A pick-list: double-click row n of its list, or close it when n is -1.
                Dim row As Integer = CInt(wanted.Substring(1))
                If row < 0 Then f.Close() : Continue For
                Choose(f.Controls.OfType(Of ListView).First(), row, True)
                Continue For
            End If
            If wanted.StartsWith("=") Then
                For Each box As TextBox In f.Controls.OfType(Of TextBox)()
                    box.Text = wanted.Substring(1)
                Next
                wanted = "OK"
            End If
            Dim target As Button = buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = wanted)
            ' A dialog that the test did not expect is closed, so that no test waits on it.
            If target IsNot Nothing Then target.PerformClick() Else f.Close()
        Next
    End Sub

    Private Sub Collect(ByVal parent As Control, ByVal texts As List(Of String), ByVal buttons As List(Of Button))
        For Each c As Control In parent.Controls
            If TypeOf c Is Button Then buttons.Add(c) Else If c.Text <> "" Then texts.Add(c.Text)
            Collect(c, texts, buttons)
        Next
    End Sub

    ''' <summary>Runs one query on the current database and gives the first value, or Nothing.</summary>
    Public Function Scalar(ByVal sql As String) As String
        Using cn As New SqliteConnection("Data Source=" & dbFile)
            cn.Open()
            Using cmd As New SqliteCommand(sql, cn)
                Dim value As Object = cmd.ExecuteScalar()
                Return If(value Is Nothing, Nothing, value.ToString())
            End Using
        End Using
    End Function
End Module

Public Module Keys
    ''' <summary>Sends Enter to a box, as a user pressing the key does.</summary>
    Public Sub PressEnter(ByVal box As Control)
        Raise(box, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    ''' <summary>Selects only row n of a list and clicks it once or twice, as the mouse does.</summary>
    Public Sub Choose(ByVal list As ListView, ByVal row As Integer, ByVal doubleClick As Boolean)
        list.SelectedItems.Clear()
        list.Items(row).Selected = True
        Raise(list, If(doubleClick, "OnDoubleClick", "OnClick"), EventArgs.Empty)
    End Sub

    ''' <summary>Raises a control's event through its protected On... method.</summary>
    Public Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {e})
    End Sub
End Module

Public Module Exports
    ''' <summary>
    ''' The exports read their templates from Application.StartupPath, which under the test host is
    ''' the host's own folder, so the built templates are put there; they write to the user's
    ''' documents folder, where an earlier run's output is deleted first.
    ''' </summary>
    Public Sub PrepareExport()
        For Each template As String In IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.Tem")
            IO.File.Copy(template, IO.Path.Combine(Application.StartupPath, IO.Path.GetFileName(template)), True)
            IO.File.Delete(OutputFile(IO.Path.GetFileNameWithoutExtension(template) & ".xlsx"))
        Next
    End Sub

    Public Function OutputFile(ByVal name As String) As String
        Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), name)
    End Function
End Module
