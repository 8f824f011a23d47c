' Runs every <Test> of this program (or those whose Class.Name holds the first argument) on the UI thread; prints "N passed, N failed" last.
' Apart(name) runs a Sub of the tests in a child process of this program, for code that ends the process.
Imports System.Reflection

Public Module Runner
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Dim WithEvents Answerer As New Timer With {.Interval = 50}

    <STAThread()> _
    Public Function Main(ByVal args As String()) As Integer
        Application.EnableVisualStyles()
        Answerer.Start()
        If args.Length = 2 AndAlso args(0) = "--apart" Then
            InChild = True
            Dim m = (From t In Assembly.GetExecutingAssembly().GetTypes() From x In t.GetMethods() Where x.Name = args(1) Select x).First()
            m.Invoke(Activator.CreateInstance(m.DeclaringType), Nothing)
            Return 0
        End If
        Dim passed = 0, failed = 0
        For Each m In FindTests().Where(Function(x) args.Length = 0 OrElse (x.DeclaringType.Name & "." & x.Name).Contains(args(0)))
            If RunTest(m) Then
                passed += 1
            Else
                failed += 1
            End If
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function

    Dim InChild As Boolean

    ' Runs the Sub of that name in a child process; returns what it printed, each message box as "MESSAGE: text".
    Public Function Apart(ByVal name As String) As String
        Dim p = Process.Start(New ProcessStartInfo("mono", """" & Assembly.GetExecutingAssembly().Location & """ --apart " & name) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output
    End Function

    Function FindTests() As IEnumerable(Of MethodInfo)
        Return From t In Assembly.GetExecutingAssembly().GetTypes() Where t.IsClass Order By t.Name _
               From m In t.GetMethods() Where m.GetCustomAttributes(GetType(TestAttribute), False).Any() Order By t.Name, m.MetadataToken Select m
    End Function

    Function RunTest(ByVal m As MethodInfo) As Boolean
        Messages.Clear()
        Answers.Clear()
        Try
            m.Invoke(Activator.CreateInstance(m.DeclaringType), Nothing)
            Console.WriteLine("PASS " & m.Name)
            Return True
        Catch ex As TargetInvocationException
            Console.WriteLine("FAIL " & m.Name & ": " & ex.InnerException.ToString())
            Return False
        Finally
            For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                f.Dispose()
            Next
        End Try
    End Function

    ' Answers each message box the program shows: the next queued answer, else Yes or OK; its text goes to Messages.
    Private Sub Answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Answerer.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", flags).GetValue(f)))
                If InChild Then Console.WriteLine("MESSAGE: " & Messages.Last())
                Dim buttons = CType(f.GetType().GetField("msgbox_buttons", flags).GetValue(f), MessageBoxButtons)
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), If(buttons = MessageBoxButtons.OK, DialogResult.OK, DialogResult.Yes))
            End If
        Next
    End Sub
End Module
