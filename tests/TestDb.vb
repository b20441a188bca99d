Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>
''' Test helpers: a new database made from the shipped schema, with config.Strcon pointed at it,
''' and an answerer for the message boxes and input boxes that the forms open.
''' </summary>
Public Module TestDb
    Public Answers As New Queue(Of String)
    Public Shown As New List(Of String)
    Private WithEvents answerTimer As Timer

    ''' <summary>Makes a fresh database and runs each SQL statement given on it.</summary>
    Public Sub NewDatabase(ByVal ParamArray seed() As String)
        Dim file As String = Path.Combine(Path.GetTempPath(), "elletra-" & Guid.NewGuid().ToString("N") & ".mdb")
        Using cn As New SqliteConnection("Data Source=" & file)
            cn.Open()
            Dim schema As String = System.IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BCTDatabase.sql"))
            For Each sql As String In New String() {schema}.Concat(seed)
                Using cmd As New SqliteCommand(sql, cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        config.Strcon = "Provider=Microsoft.ACE.OLEDB.12.0;data source=" & file & ";jet OLEDB:Database Password=x"
        Answers.Clear()
        Shown.Clear()
    End Sub

    ''' <summary>The next dialogs are answered in this order: a button's text, or "=text" for an input box.</summary>
    Public Sub Answer(ByVal ParamArray buttons() As String)
        For Each b As String In buttons
            Answers.Enqueue(b)
        Next
        If answerTimer Is Nothing Then
            answerTimer = New Timer With {.Interval = 50}
            answerTimer.Start()
        End If
    End Sub

    Private Sub answerTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles answerTimer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            Dim name As String = f.GetType().Name
            If Not (name.Contains("MessageBox") OrElse name.Contains("InputBox")) OrElse Not f.Visible Then Continue For
            Dim texts As New List(Of String)
            Dim buttons As New List(Of Button)
            Collect(f, texts, buttons)
            Shown.Add(f.Text & "|" & String.Join("|", texts))
            Dim wanted As String = If(Answers.Count > 0, Answers.Dequeue(), "OK")
            If wanted.StartsWith("=") Then
                For Each c As Control In f.Controls.Cast(Of Control).Where(Function(x) TypeOf x Is TextBox)
                    c.Text = wanted.Substring(1)
                Next
                wanted = "OK"
            End If
            Dim target As Button = buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = wanted)
            If target IsNot Nothing Then target.PerformClick()
        Next
    End Sub

    Private Sub Collect(ByVal parent As Control, ByVal texts As List(Of String), ByVal buttons As List(Of Button))
        For Each c As Control In parent.Controls
            If TypeOf c Is Button Then buttons.Add(c) Else If c.Text <> "" Then texts.Add(c.Text)
            Collect(c, texts, buttons)
        Next
    End Sub

    ''' <summary>Runs one query on the current database and gives the first column of the first row.</summary>
    Public Function Scalar(ByVal sql As String) As String
        Dim db As New ClsCommand
        db.ReadData(sql)
        Dim value As String = Nothing
        If db.dr.Read() Then value = db.dr.Item(GetFirstColumn(sql)).ToString
        db.closedb()
        Return value
    End Function

    Private Function GetFirstColumn(ByVal sql As String) As String
        Return sql.Trim().Substring(7).Split(","c, " "c)(0)
    End Function
End Module
