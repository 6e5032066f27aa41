Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>What the tests share: a fresh database on the SQL Server stand-in, and answers to the program's modal boxes.</summary>
Public Module Harness
    ''' <summary>Leaves no screen of an earlier test open, starts the stand-in in-process on a free port with a new database made from the shipped schema, and points mod_main.Conn at it.</summary>
    Public Sub FreshDatabase()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            f.Dispose()
        Next
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim db As String = Path.Combine(Path.GetTempPath(), "welnerex_test_" & Guid.NewGuid().ToString("N") & ".db")
        Dim port As Integer = SqlServer.Program.Start(0, db, Path.Combine(dir, "welnerex_db.sql"))
        mod_main.Conn = New SqlConnection("Data Source=127.0.0.1," & port & ";Initial Catalog=welnerex.net;User ID=sa;Password=sa")
    End Sub

    ''' <summary>A fresh database and the first data's administrator logged in through the log-in dialog.</summary>
    Public Sub LogInAdmin()
        FreshDatabase()
        Dim f As New pass
        f.Show()
        f.U_username.Text = "admin"
        f.U_pasward.Text = "123"
        f.Button1.PerformClick()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Runs action; each modal form it opens is answered: a dialog by the answer that takes its type (it fills the
    ''' dialog and presses its OK), any other box with result. Returns the texts of those other boxes.
    ''' </summary>
    Public Function Answer(ByVal result As DialogResult, ByVal action As Action, ParamArray answers() As [Delegate]) As List(Of String)
        Dim seen As New List(Of String), answered As New HashSet(Of Form), fault As Exception = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               answered.RemoveWhere(Function(f) Not f.Visible)
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If Not f.Modal OrElse Not f.Visible OrElse Not answered.Add(f) Then Continue For
                                   Dim a = answers.FirstOrDefault(Function(d) d.GetType().GetGenericArguments()(0).IsInstanceOfType(f))
                                   If a Is Nothing Then
                                       seen.Add(BoxText(f))
                                       f.DialogResult = result
                                       Continue For
                                   End If
                                   Try
                                       a.DynamicInvoke(f)
                                   Catch ex As Exception
                                       If fault Is Nothing Then fault = ex
                                       f.DialogResult = DialogResult.Cancel
                                   End Try
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
        End Try
        If fault IsNot Nothing Then Throw New Exception("in a dialog: " & fault.InnerException.Message, fault.InnerException)
        Return seen
    End Function

    ''' <summary>Answer, with OK for the boxes.</summary>
    Public Function Answer(ByVal action As Action, ParamArray answers() As [Delegate]) As List(Of String)
        Return Answer(DialogResult.OK, action, answers)
    End Function

    ''' <summary>The message of a box: Mono's MessageBox keeps it in a private field, a form of the program in its labels.</summary>
    Private Function BoxText(ByVal f As Form) As String
        Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If field IsNot Nothing Then Return CStr(field.GetValue(f))
        Return String.Join(" ", f.Controls.OfType(Of Label)().Select(Function(l) l.Text))
    End Function
End Module
