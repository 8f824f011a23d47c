' Startup form that checks the local database file is present, then checks for a hardware
' protection key before letting the user continue. On load, the form builds an OLE DB connection
' and runs a key login for feature 3. It then queries the key information and matches it against a
' table of wildcard patterns. Any failed step ends the whole application with End. Once the checks
' pass, the user enters a server name and a drive letter, and the button stores the derived paths
' in shared variables and opens the company selection form.
Imports System.Data.OleDb

Public NotInheritable Class BOOT


    Dim JOCKY
    ''' <summary>
    ''' Escape ends the entire process, not just this form, so no later form or cleanup runs.
    ''' </summary>
    Private Sub BOOT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            End
        End If
    End Sub

    Private Sub BOOT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DRV.Text = ""

        ' The file is looked for under the startup folder; if it is absent the application ends
        ' before any key check.
        If System.IO.File.Exists(System.IO.Path.Combine(Application.StartupPath, "EMSTEMP", "EMS_MAIN.MDB")) = False Then
            Beep()
            MsgBox("PADDYREP File Missing in C:\EMS Directory" & vbCrLf & _
                   "Place EMS_MAIN.MDB file in EMS Folder then Proceed....", MsgBoxStyle.Critical, "File Missing...")
            End
        End If
        If System.IO.File.Exists(System.IO.Path.Combine(Application.StartupPath, "EMSTEMP", "EMS_MAIN.MDB")) = True Then
            ' The connection is only constructed here; nothing in this form opens it.
            Dim Dbpath As String = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Jet OLEDB:Database Password=;Data Source=c:\EMSTEMP\EMS_MAIN.mdb"
            CNNREPX = New OleDbConnection(Dbpath)
        End If

        mydongle()

    End Sub
    ''' <summary>
    ''' With no textbox the text goes to the console. Otherwise it is appended, the caret is moved
    ''' to the end, and the box is scrolled and repainted at once so the newest text shows during
    ''' long work.
    ''' </summary>
    Public Shared Sub WriteToTextbox(ByVal textHistory As TextBox, ByVal text As String)
        If textHistory Is Nothing Then
            Console.WriteLine(text)
        Else
            textHistory.Text += text
            textHistory.SelectionStart = textHistory.TextLength
            textHistory.ScrollToCaret()
            textHistory.Refresh()
        End If
    End Sub

    Private Sub mydongle()
        ' findhasp must start at 0 because myhasp only sets it to 1 on a match, and the check
        ' below treats 0 as no valid key.
        JOCKY = 0
        findhasp = 0

        ' Feature ID
        Dim feature As Aladdin.HASP.HaspFeature = Aladdin.HASP.HaspFeature.FromFeature(3)
        vendorCode = "<HASP_VENDOR_CODE>"

        Dim hasp As New Aladdin.HASP.Hasp(feature)

        Dim status As Aladdin.HASP.HaspStatus

        ' The login status is kept for the test below, even though the session is closed straight
        ' after.
        status = hasp.Login(vendorCode)

        If hasp.IsLoggedIn Then
            hasp.Logout()
        End If
        If (Not hasp.IsLoggedIn) Then

            ' Any nonzero status means the login failed, so the application ends.
            If Not (status = 0) Then
                MsgBox("DORNEVO's Key not find or (Wrong) Key Connected.....", _
                                         MsgBoxStyle.Critical, "Caution.....")
                End
            End If

            Dim info As String
            status = hasp.GetSessionInfo(Aladdin.HASP.Hasp.SessionInfo, info)

            myhasp()

            If findhasp = 0 Then
                Beep()
                MsgBox("DORNEVO's Key not find or Wrong Key Connected.....", _
                              MsgBoxStyle.Critical, "Caution.....")
                End

            End If
        End If

    End Sub

    Private Sub myhasp()

        ' Defined for code readability.
        Dim HASP_SCP_RU_ACTIVATION As String = _
            "<?xml version=""1.0"" encoding=""UTF-8"" ?>" + _
            "<haspscope/>"

        Dim HASP_INFO_FORMAT_RU_ACTIVATION As String = _
            "<?xml version=""1.0"" encoding=""UTF-8"" ?>" + _
                "<haspformat root=""hasp_info"">" + _
                "    <hasp>" + _
                "        <attribute name=""id"" />" + _
                "        <attribute name=""type"" />" + _
                "        <feature>" + _
                "            <attribute name=""id"" />" + _
                "        </feature>" + _
                "    </hasp>" + _
                "</haspformat>"

        Dim info As String = Nothing

        ' The empty scope covers all attached keys, and the format asks only for each key's id and
        ' type and its feature ids; the resulting XML comes back in info.
        Dim status As Aladdin.HASP.HaspStatus = Aladdin.HASP.Hasp.GetInfo(HASP_SCP_RU_ACTIVATION, _
            HASP_INFO_FORMAT_RU_ACTIVATION, vendorCode, info)

        ' ----------------------------------
        ' Parse the haspinfo, then get the HASP ID.
        ' -----------------------------------------
        'HASP SENTINEL KEY 
        txth = info
        'FILE USER
        keygold(1) = "*716521992*"
        keygoldco(1) = "DORNEVO Software Media*"

        keygold(4) = "*187881792*"
        keygoldco(4) = "ALPHA GRAINS LTD,NORTHTON X"

        keygold(6) = "*561458893*"
        keygoldco(6) = "BETA AGRO CO,NORTHTON"


        keygold(8) = "*806812384*"
        keygoldco(8) = "GAMMA TRADERS,NORTHTON"

        keygold(9) = "*1364347220*"
        keygoldco(9) = "DELTA EXPORTS,NORTHTON"

        keygold(10) = "*1822467366*"
        keygoldco(10) = "EPSILON FARMS,NORTHTON"

        keygold(11) = "*215828372*"
        keygoldco(11) = "ZETA PROCESSORS,NORTHTON"

        keygold(12) = "*1364347220*"
        keygoldco(12) = "DELTA EXPORTS,NORTHTON"


        ' Index 0 starts the loop although the table is filled from 1. Entries 9 and 12 hold the
        ' same pattern, so the first match, 9, always wins.
        Dim kk, k
        kk = 12
        keykeyco = ""
        goldv = "NO"
        For k = 0 To kk
            ' Like with leading and trailing asterisks matches when the digits appear anywhere in
            ' the XML text. For example, "*123*" matches an info string containing id="123".
            If txth Like keygold(k) Then
                KEYKEY = keygold(k)
                keykeyco = "Single User : " + keygoldco(k)
                findhasp = 1
                goldv = "YES"
                Exit For
            End If

        Next

        Exit Sub

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub

    Private Sub SRVIP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SRVIP.KeyDown
        If e.KeyCode = Keys.Enter Then
            DRV.Focus()
        End If

    End Sub

    Private Sub SRVIP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SRVIP.TextChanged

    End Sub

    Private Sub DRV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DRV.KeyDown
        If e.KeyCode = Keys.Enter Then
            C1Button1.Focus()
        End If
    End Sub

    Private Sub DRV_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DRV.TextChanged

    End Sub

    Private Sub C1Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Button1.Click
        APATH = Application.StartupPath
        ' Either box being filled is enough to continue.
        If SRVIP.TextLength <> 0 Or DRV.TextLength <> 0 Then
            ' Only the first character of the drive box is used: " d data" becomes "d:". With an
            ' empty drive box and a server entered, DRVX becomes ":".
            DRVX = Mid(Trim(DRV.Text), 1, 1) & ":"
            Dim DBFILE = DRVX + "\JMKEMS\EXPORT4.MDF"
            ' With no server entered this defaults to the local machine's FOODGRAIN instance;
            ' entering "SRV1" gives "SRV1\FOODGRAIN".
            DATA_sRV = ".\FOODGRAIN"
            If Len(Trim(SRVIP.Text)) <> 0 Then
                DATA_sRV = Trim(SRVIP.Text) & "\FOODGRAIN"
            End If

            Me.Hide()
            COMP_SELECT.Show()
        End If
    End Sub

    Private Sub C1CommandDock1_Paint(sender As Object, e As PaintEventArgs) Handles C1CommandDock1.Paint

    End Sub
End Class
