' What the tests share: the user's keys and focus changes, the start behind the key check, the login, and read-backs.
Imports System.Reflection
Imports System.Data.SqlClient

Public Module Drive
    Public Const Company = "TEST EXPORTS"
    Public Const CompanyCode = "T"
    Public Const CompanyPass = "CP1"
    Public Const Export4 = "SERVER=SQLNCLI10;AttachDBFileName=D:\JMKEMS\EXPORT4.MDF;Data Source=.\FOODGRAIN;Uid=sa; Pwd=x;"

    Sub Raise(ByVal c As Control, ByVal handler As String, ByVal e As EventArgs)
        c.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
        Application.DoEvents()
    End Sub

    ' The user presses a key in the control.
    Public Sub Key(ByVal c As Control, ByVal k As Keys)
        Raise(c, "OnKeyDown", New KeyEventArgs(k))
    End Sub

    ' The user types text into the control and leaves it.
    Public Sub Type(ByVal c As Control, ByVal text As String)
        Raise(c, "OnGotFocus", EventArgs.Empty)
        c.Text = text
        Raise(c, "OnLostFocus", EventArgs.Empty)
    End Sub

    Public Sub Leave(ByVal c As Control)
        Raise(c, "OnLostFocus", EventArgs.Empty)
    End Sub

    ' What BOOT's login button sets, behind the key check: the local server and drive D.
    Public Sub BehindKey()
        EMS.Module1.DATA_sRV = ".\FOODGRAIN"
        EMS.Module1.DRVX = "D:"
        EMS.My.MyProject.Forms.BOOT.DRV.Text = "D"
        EMS.Module1.APATH = Application.StartupPath
    End Sub

    Public Function Query(ByVal sql As String, ByVal ParamArray values As Object()) As DataTable
        Using cn As New SqlConnection(Export4)
            Dim da As New SqlDataAdapter(sql, cn)
            For i = 0 To values.Length - 1
                da.SelectCommand.Parameters.AddWithValue("@P" & i, values(i))
            Next
            Dim t As New DataTable
            da.Fill(t)
            Return t
        End Using
    End Function

    ' The test company, added once as COMP_ADD adds it.
    Public Sub EnsureCompany()
        If Query("SELECT * FROM COMPFILE WHERE COMP_NAME=@P0", Company).Rows.Count = 0 Then
            Query("INSERT INTO COMPFILE (COMP_NAME,COMP_ADD,COMPCODE,COMP_PLACE,COMP_PASS) VALUES (@P0,'1 PORT ROAD',@P1,'NORTHTON',@P2)", Company, CompanyCode, CompanyPass)
        End If
    End Sub

    ' Logs in as a user does: COMP_SELECT, the company, Login, its password, ADMIN / ADMIN, OK. Returns MDIMAIN.
    Public Function Login() As EMS.MDIMAIN
        BehindKey()
        EnsureCompany()
        Dim f = EMS.My.MyProject.Forms.COMP_SELECT
        f.Show()
        f.cnm.Text = Company
        f.LOG_BUTON.PerformClick()
        f.C_PASS.Text = CompanyPass
        f.U_NAME.Text = "ADMIN"
        f.U_PASS.Text = "ADMIN"
        f.OK_BUTTON.PerformClick()
        Application.DoEvents()
        Return EMS.My.MyProject.Forms.MDIMAIN
    End Function

    ' Rows of the local EMS_MAIN.MDB beside the program.
    Public Function Local(ByVal sql As String) As DataTable
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & IO.Path.Combine(Application.StartupPath, "EMSTEMP", "EMS_MAIN.MDB"))
            Dim t As New DataTable
            Call New Mono.Data.Sqlite.SqliteDataAdapter(sql, cn).Fill(t)
            Return t
        End Using
    End Function
End Module
