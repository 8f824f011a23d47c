' The start: BOOT checks for its key, and with none attached the program says so and ends.
Public Class StartTests
    Public Sub BootAlone()
        EMS.My.MyProject.Forms.BOOT.Show()
        Console.WriteLine("STILL RUNNING")
    End Sub

    <Test()> Public Sub StartEndsAtTheKeyMessage()
        Dim output = Apart("BootAlone")
        StringAssert.Contains("MESSAGE: DORNEVO's Key not find", output)
        StringAssert.DoesNotContain("STILL RUNNING", output)
    End Sub
End Class
