''' <summary>
''' Checks a typed user name and password against the UFILE table for a supervisor. OK_Click calls
''' USRCH, which loads the user's role and stored password into fields and has pCNVT turn that
''' password into OPSSS; on a match, mmcode 3 opens SETUPFILE and mmcode 4 sets ufound to 1 before
''' closing.
''' </summary>
Public Class NEWLoginForm
    Dim UROL
    Dim PSSS

    Dim OPSSS

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' Cleared first so that a failed check leaves ufound at 0.
        ufound = 0
        Call USRCH()
        ' The role must be exactly "Supervisor" and the typed text must equal the converted
        ' password, not the stored one.
        If mmcode = 3 And OPSSS = UPSW.Text And UROL = "Supervisor" Then
            sFormName = "SETUPFILE"
            With SETUPFILE
                If IsFormOpen(sFormName) = False Then
                    .Show()
                Else
                    .BringToFront()
                End If
            End With
            Me.Close()
        End If
        If mmcode = 4 And OPSSS = UPSW.Text And UROL = "Supervisor" Then
            ufound = 1
            Me.Close()

        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
    Private Sub USRCH()

        Dim CSRCH As String

        CSRCH = "SELECT * FROM UFILE WHERE UNAME=@UNAME"

        Dim RCV As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(CSRCH, SQLCNN)
        RCV.SelectCommand.Parameters.AddWithValue("@UNAME", UNM.Text)
        Dim DSSRCH As New DataSet
        RCV.Fill(DSSRCH, "UFILE")
        XBM = Me.BindingContext(DSSRCH, "UFILE")
        If XBM.Count >= 1 Then
            XBM.Position = 1
            Dim Drcd As DataRow
            Drcd = DSSRCH.Tables("UFILE").Rows(XBM.Position)
            UROL = Drcd.Item("UROLE")
            PSSS = Drcd.Item("UPASS")
            Call pCNVT()
        End If
    End Sub
    '-----------------------------------------------------------------------
    '    P A S S W O R D    C O N V E R T S I O N    R O U T I N E S
    '-----------------------------------------------------------------------
    Private Sub pCNVT()

        Dim PSSWD, II, CVT, OCVT

        PSSWD = Trim(PSSS)
        CVT = ""
        OPSSS = ""

        ' Each character's code is lowered by 100 plus its 1-based position, so a code of 166 at
        ' position 1 becomes 65.
        For II = 1 To Len(PSSWD)

            OCVT = Chr(Asc(Mid(PSSWD, II, 1)) - (100 + II))
            CVT = CVT + LTrim(OCVT)

        Next II

        OPSSS = CVT

    End Sub
    '-----------------------------------------------------------------------
    'Convert Password to Open Password

End Class
