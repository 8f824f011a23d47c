' Fills the export form's drop-down pick lists and drives keyboard entry from field to field. Each
' *PICK routine runs one SQL query on SQLCNN into a new DataSet and binds it to a C1 combo. Lists
' drawn from EXPORT_MAIN are filtered by the company code SOFT_CODE; lists drawn from MFILE are
' filtered only by a TYPE letter. The key handlers set a fixed focus order: Enter moves on from
' the number and name fields, and Tab moves on from the address boxes. LostFocus handlers on the
' name combos pass the chosen name and a type letter to FIpick through the shared fields NAMQ and
' TYPQ, then copy ADQ into the paired address box.
Imports C1.Win.C1TrueDBGrid.Design
Imports C1.Win.C1TrueDBGrid.Util
Imports C1.C1Excel
Imports C1.Win.C1TrueDBGrid
Imports System.Math
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports FastReport
Imports FastReport.Data
Partial Public Class EXForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds EX_POD to every distinct discharge port already saved for the current company, so
    ''' earlier entries can be picked again. The same pattern is repeated in VFPICK and PCYPICK with
    ''' other columns and combos.
    ''' </summary>
    Private Sub PODPICK()
        Dim SQ As String
        ' DISTINCT with ORDER BY gives one sorted entry per value; a NULL port, if stored, comes
        ' back as a single row.
        SQ = "SELECT DISTINCT PORT_OF_DISCHARGE FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@CODE ORDER BY PORT_OF_DISCHARGE"
        Dim SQRY As SqlDataAdapter = New SqlDataAdapter(SQ, SQLCNN)
        ' Appending "" makes a Nothing code become an empty string, so the parameter always gets a
        ' string value.
        SQRY.SelectCommand.Parameters.AddWithValue("@CODE", CStr(SOFT_CODE & ""))
        Dim CP As New DataSet
        ' Fill opens and closes SQLCNN itself if it is closed. A failed query throws here, and the
        ' combo keeps its previous binding.
        SQRY.Fill(CP, "QUERYDATA")
        With EX_POD
            ' The DataSource and DataMember must be set before the column mapping below, because
            ' Columns(0) exists only once the combo is bound.
            .DataSource = CP
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Splits(0).DisplayColumns(0).Width = 300
            .Columns(0).DataField = "PORT_OF_DISCHARGE"
            .EmptyRows = True
            ' 300 matches the single display column width, so the drop-down is as wide as its one
            ' column.
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            ' AutoCompletion fills in the first matching entry as the user types, and AutoDropDown
            ' opens the list on typing.
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub
    ''' <summary>
    ''' Same pattern as PODPICK for vessel numbers, bound to EX_VLNO and filtered by the company
    ''' code.
    ''' </summary>
    Private Sub VFPICK()
        Dim SQ As String
        SQ = "SELECT DISTINCT VESSEL_NO FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@CODE ORDER BY VESSEL_NO"
        Dim SQRY As SqlDataAdapter = New SqlDataAdapter(SQ, SQLCNN)
        SQRY.SelectCommand.Parameters.AddWithValue("@CODE", CStr(SOFT_CODE & ""))
        Dim CP As New DataSet
        SQRY.Fill(CP, "QUERYDATA")
        With EX_VLNO
            .DataSource = CP
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Splits(0).DisplayColumns(0).Width = 300
            .Columns(0).DataField = "VESSEL_NO"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub
    ''' <summary>
    ''' Same pattern as PODPICK for the PRE_CARRAGE_BY column, bound to EX_PCBY.
    ''' </summary>
    Private Sub PCYPICK()
        Dim SQ As String
        SQ = "SELECT DISTINCT PRE_CARRAGE_BY FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@CODE ORDER BY PRE_CARRAGE_BY"
        Dim SQRY As SqlDataAdapter = New SqlDataAdapter(SQ, SQLCNN)
        SQRY.SelectCommand.Parameters.AddWithValue("@CODE", CStr(SOFT_CODE & ""))
        Dim CP As New DataSet
        SQRY.Fill(CP, "QUERYDATA")
        With EX_PCBY
            .DataSource = CP
            .DataMember = "QUERYDATA"
            .EmptyRows = True
            .Splits(0).DisplayColumns(0).Width = 300
            .Columns(0).DataField = "PRE_CARRAGE_BY"
            .EmptyRows = True
            .DropDownWidth = 300
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub
    ''' <summary>
    ''' Binds EX_NOCA to the name and address rows of MFILE whose TYPE is 'CA'. Unlike the
    ''' EXPORT_MAIN lists, this query has no company filter, so every company sees the same entries.
    ''' </summary>
    Private Sub CAGPICK()
        Dim SQ As String
        ' The column order in the SELECT matters: Columns(0) and Columns(1) below are mapped by
        ' position to MNAME and MADDRESS.
        SQ = "SELECT MNAME,MADDRESS FROM MFILE WHERE TYPE='CA' ORDER BY MNAME"
        Dim SQRY As SqlDataAdapter = New SqlDataAdapter(SQ, SQLCNN)
        Dim CP As New DataSet
        SQRY.Fill(CP, "MFILE")
        With EX_NOCA
            .DataSource = CP
            .DataMember = "MFILE"
            .EmptyRows = True
            .Columns(0).Caption = "NAME"
            .Columns(1).Caption = "Address"
            .Splits(0).DisplayColumns(0).Width = 400
            .Splits(0).DisplayColumns(1).Width = 300
            .Columns(0).DataField = "MNAME"
            .Columns(1).DataField = "MADDRESS"
            .EmptyRows = True
            ' 700 is the sum of the two column widths, 400 for the name plus 300 for the address,
            ' so both columns fit in the drop-down.
            .DropDownWidth = 700
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Same two-column MFILE list as CAGPICK, for TYPE 'APOD', bound to EX_NOAPOD.
    ''' </summary>
    Private Sub APODPICK()
        Dim SQ As String
        SQ = "SELECT MNAME,MADDRESS FROM MFILE WHERE TYPE='APOD' ORDER BY MNAME"
        Dim SQRY As SqlDataAdapter = New SqlDataAdapter(SQ, SQLCNN)
        Dim CP As New DataSet
        SQRY.Fill(CP, "MFILE")
        With EX_NOAPOD
            .DataSource = CP
            .DataMember = "MFILE"
            .EmptyRows = True
            .Columns(0).Caption = "NAME"
            .Columns(1).Caption = "Address"
            .Splits(0).DisplayColumns(0).Width = 400
            .Splits(0).DisplayColumns(1).Width = 300
            .Columns(0).DataField = "MNAME"
            .Columns(1).DataField = "MADDRESS"
            .EmptyRows = True
            .DropDownWidth = 700
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Same two-column MFILE list, for TYPE 'S', bound to EX_SHIPL.
    ''' </summary>
    Private Sub SHPPICK()
        Dim SQ As String
        SQ = "SELECT MNAME,MADDRESS FROM MFILE WHERE TYPE='S' ORDER BY MNAME"
        Dim SQRY As SqlDataAdapter = New SqlDataAdapter(SQ, SQLCNN)
        Dim CP As New DataSet
        SQRY.Fill(CP, "MFILE")
        With EX_SHIPL
            .DataSource = CP
            .DataMember = "MFILE"
            .EmptyRows = True
            .Columns(0).Caption = "NAME"
            .Columns(1).Caption = "Address"
            .Splits(0).DisplayColumns(0).Width = 400
            .Splits(0).DisplayColumns(1).Width = 300
            .Columns(0).DataField = "MNAME"
            .Columns(1).DataField = "MADDRESS"
            .EmptyRows = True
            .DropDownWidth = 700
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Same two-column MFILE list, for TYPE 'I', bound to EX_INS.
    ''' </summary>
    Private Sub INSPICK()
        Dim SQ As String
        SQ = "SELECT MNAME,MADDRESS FROM MFILE WHERE TYPE='I' ORDER BY MNAME"
        Dim SQRY As SqlDataAdapter = New SqlDataAdapter(SQ, SQLCNN)
        Dim CP As New DataSet
        SQRY.Fill(CP, "MFILE")
        With EX_INS
            .DataSource = CP
            .DataMember = "MFILE"
            .EmptyRows = True
            .Columns(0).Caption = "NAME"
            .Columns(1).Caption = "Address"
            .Splits(0).DisplayColumns(0).Width = 400
            .Splits(0).DisplayColumns(1).Width = 300
            .Columns(0).DataField = "MNAME"
            .Columns(1).DataField = "MADDRESS"
            .EmptyRows = True
            .DropDownWidth = 700
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub
    ''' <summary>
    ''' MFILE list for TYPE 'A', bound to EX_AGNT. The 'A' matches the TYPQ letter that
    ''' EX_AGNT_LostFocus passes to FIpick.
    ''' </summary>
    Private Sub AGPICK()
        Dim SQ As String
        SQ = "SELECT MNAME,MADDRESS FROM MFILE WHERE TYPE='A' ORDER BY MNAME"
        Dim SQRY As SqlDataAdapter = New SqlDataAdapter(SQ, SQLCNN)
        Dim CP As New DataSet
        SQRY.Fill(CP, "MFILE")
        With EX_AGNT
            .DataSource = CP
            .DataMember = "MFILE"
            .EmptyRows = True
            .Columns(0).Caption = "NAME"
            .Columns(1).Caption = "Address"
            .Splits(0).DisplayColumns(0).Width = 400
            .Splits(0).DisplayColumns(1).Width = 300
            .Columns(0).DataField = "MNAME"
            .Columns(1).DataField = "MADDRESS"
            .EmptyRows = True
            .DropDownWidth = 700
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub
    ''' <summary>
    ''' MFILE list for TYPE 'B', bound to EX_BUY, which passes the same letter to FIpick when it
    ''' loses focus.
    ''' </summary>
    Private Sub buPICK()
        Dim SQ As String
        SQ = "SELECT MNAME,MADDRESS FROM MFILE WHERE TYPE='B' ORDER BY MNAME"
        Dim SQRY As SqlDataAdapter = New SqlDataAdapter(SQ, SQLCNN)
        Dim CP As New DataSet
        SQRY.Fill(CP, "MFILE")
        With EX_BUY
            .DataSource = CP
            .DataMember = "MFILE"
            .EmptyRows = True
            .Columns(0).Caption = "NAME"
            .Columns(1).Caption = "Address"
            .Splits(0).DisplayColumns(0).Width = 400
            .Splits(0).DisplayColumns(1).Width = 300
            .Columns(0).DataField = "MNAME"
            .Columns(1).DataField = "MADDRESS"
            .EmptyRows = True
            .DropDownWidth = 700
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub
    ''' <summary>
    ''' Fills two combos, EX_NOT1 and EX_NOT2, from the same TYPE 'N' query. Both LostFocus handlers
    ''' pass 'N' to FIpick.
    ''' </summary>
    Private Sub nOPICK()
        Dim SQ As String
        SQ = "SELECT MNAME,MADDRESS FROM MFILE WHERE TYPE='N' ORDER BY MNAME"
        Dim SQRY As SqlDataAdapter = New SqlDataAdapter(SQ, SQLCNN)
        Dim CP As New DataSet
        SQRY.Fill(CP, "MFILE")
        With EX_NOT1
            .DataSource = CP
            .DataMember = "MFILE"
            .EmptyRows = True
            .Columns(0).Caption = "NAME"
            .Columns(1).Caption = "Address"
            .Splits(0).DisplayColumns(0).Width = 400
            .Splits(0).DisplayColumns(1).Width = 300
            .Columns(0).DataField = "MNAME"
            .Columns(1).DataField = "MADDRESS"
            .EmptyRows = True
            .DropDownWidth = 700
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With

        ' The query is run a second time into a separate DataSet, so EX_NOT2 gets its own data
        ' source and is not bound to the same object as EX_NOT1.
        SQ = "SELECT MNAME,MADDRESS FROM MFILE WHERE TYPE='N' ORDER BY MNAME"
        Dim SQRY1 As SqlDataAdapter = New SqlDataAdapter(SQ, SQLCNN)
        Dim CP1 As New DataSet
        SQRY1.Fill(CP1, "MFILE")
        With EX_NOT2
            .DataSource = CP1
            .DataMember = "MFILE"
            .EmptyRows = True
            .Columns(0).Caption = "NAME"
            .Columns(1).Caption = "Address"
            .Splits(0).DisplayColumns(0).Width = 400
            .Splits(0).DisplayColumns(1).Width = 300
            .Columns(0).DataField = "MNAME"
            .Columns(1).DataField = "MADDRESS"
            .EmptyRows = True
            .DropDownWidth = 700
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub

    ''' <summary>
    ''' Fills EX_LCOB and EX_LCAB from the TYPE 'L' rows, each with its own DataSet, in the same way
    ''' as nOPICK. Both combos pass 'L' to FIpick.
    ''' </summary>
    Private Sub BNKPICK()
        Dim SQ As String
        SQ = "SELECT MNAME,MADDRESS FROM MFILE WHERE TYPE='L' ORDER BY MNAME"
        Dim SQRY As SqlDataAdapter = New SqlDataAdapter(SQ, SQLCNN)
        Dim CP As New DataSet
        SQRY.Fill(CP, "MFILE")
        With EX_LCOB
            .DataSource = CP
            .DataMember = "MFILE"
            .EmptyRows = True
            .Columns(0).Caption = "NAME"
            .Columns(1).Caption = "Address"
            .Splits(0).DisplayColumns(0).Width = 400
            .Splits(0).DisplayColumns(1).Width = 300
            .Columns(0).DataField = "MNAME"
            .Columns(1).DataField = "MADDRESS"
            .EmptyRows = True
            .DropDownWidth = 700
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With


        SQ = "SELECT MNAME,MADDRESS FROM MFILE WHERE TYPE='L' ORDER BY MNAME"
        Dim SQRY1 As SqlDataAdapter = New SqlDataAdapter(SQ, SQLCNN)
        Dim CP1 As New DataSet
        SQRY1.Fill(CP1, "MFILE")
        With EX_LCAB
            .DataSource = CP1
            .DataMember = "MFILE"
            .EmptyRows = True
            .Columns(0).Caption = "NAME"
            .Columns(1).Caption = "Address"
            .Splits(0).DisplayColumns(0).Width = 400
            .Splits(0).DisplayColumns(1).Width = 300
            .Columns(0).DataField = "MNAME"
            .Columns(1).DataField = "MADDRESS"
            .EmptyRows = True
            .DropDownWidth = 700
            .MaxDropDownItems = 15
            .AutoCompletion = True
            .AutoDropDown = True
        End With
    End Sub
    ''' <summary>
    ''' Proposes the next serial number for the series typed in EXSC. It takes the highest
    ''' EXPORT_SCN stored for that series and company and puts that value plus one in EXSCN.
    ''' </summary>
    Private Sub EXlogpick()
        Dim SV As String
        Dim EXVRW As BindingManagerBase
        ' MAX always returns exactly one row. SSF is NULL when the series has no rows yet for this
        ' company.
        SV = "SELECT MAX(EXPORT_SCN) AS SSF FROM EXPORT_MAIN WHERE EXPORT_SER=@SER AND EXPORT_COMP_CODE=@CODE"
        Dim SSRY As SqlDataAdapter = New SqlDataAdapter(SV, SQLCNN)
        SSRY.SelectCommand.Parameters.AddWithValue("@SER", EXSC.Text)
        SSRY.SelectCommand.Parameters.AddWithValue("@CODE", CStr(SOFT_CODE & ""))
        Dim SP As New DataSet
        SSRY.Fill(SP, "EXPORT_MAIN")

        ' The row is read through the form's BindingContext manager for this DataSet table, not
        ' directly by index.
        EXVRW = Me.BindingContext.Item(SP, "EXPORT_MAIN")

        ' 1 is the default and is kept when no serial exists. For example, a new series gives SSF
        ' NULL, so EXSCN stays 1.
        EXSCN.Value = 1
        If EXVRW.Count >= 1 Then
            EXVRW.Position = 1
            Dim REC As DataRow
            REC = SP.Tables("EXPORT_MAIN").Rows(EXVRW.Position)
            ' The DBNull check is needed because adding 1 to DBNull would throw. If the stored
            ' maximum is 41, EXSCN becomes 42.
            If Not IsDBNull(REC("SSF")) Then
                EXSCN.Value = REC("SSF") + 1
            End If
            REC = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Enter only moves focus to EXSCN; the serial lookup then runs in EXSC_LostFocus.
    ''' </summary>
    Private Sub EXSC_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EXSC.KeyDown
        If e.KeyCode = Keys.Enter Then
            EXSCN.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Every exit from EXSC refreshes the proposed serial and then sends focus to EXSCN, even if
    ''' the user clicked somewhere else.
    ''' </summary>
    Private Sub EXSC_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles EXSC.LostFocus
        EXlogpick()
        EXSCN.Focus()
    End Sub

    Private Sub EXSC_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EXSC.TextChanged

    End Sub

    ''' <summary>
    ''' Enter confirms the serial: it moves on to RCVD, builds the invoice number and calls SUFIND.
    ''' </summary>
    Private Sub EXSCN_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EXSCN.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Moving focus here also raises EXSCN_LostFocus, which builds the same invoice number
            ' and calls SUFIND before the lines below run.
            RCVD.Focus()
            ' Str puts a leading space before positive numbers, and LTrim removes it. For example,
            ' series "EX" with serial 42 gives "EX/42", not "EX/ 42".
            EX_INVNO.Text = EXSC.Text & "/" & LTrim(Str(EXSCN.Value))
            SUFIND()
        End If
    End Sub

    ''' <summary>
    ''' Keeps EX_INVNO and SUFIND in step with the series and serial whenever EXSCN is left, not
    ''' only when Enter is pressed.
    ''' </summary>
    Private Sub EXSCN_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles EXSCN.LostFocus
        EX_INVNO.Text = EXSC.Text & "/" & LTrim(Str(EXSCN.Value))
        SUFIND()
    End Sub

    Private Sub EXSCN_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EXSCN.TextChanged

    End Sub

    ''' <summary>
    ''' The focus chain continues from RCVD through EX_BON, EX_REFNO and EX_PINO to EXNAM, with
    ''' Enter moving to the next field each time.
    ''' </summary>
    Private Sub RCVD_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles RCVD.KeyDown
        If e.KeyCode = Keys.Enter Then
            EX_BON.Focus()
        End If
    End Sub

    Private Sub RCVD_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles RCVD.LostFocus
    End Sub

    Private Sub RCVD_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RCVD.TextChanged

    End Sub

    Private Sub EX_BON_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_BON.KeyDown
        If e.KeyCode = Keys.Enter Then
            EX_REFNO.Focus()
        End If
    End Sub

    Private Sub EX_BON_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_BON.TextChanged

    End Sub

    Private Sub EX_REFNO_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_REFNO.KeyDown
        If e.KeyCode = Keys.Enter Then
            EX_PINO.Focus()
        End If
    End Sub
    Private Sub EX_REFNO_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_REFNO.TextChanged

    End Sub

    Private Sub EX_PINO_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_PINO.KeyDown
        If e.KeyCode = Keys.Enter Then
            EXNAM.Focus()
        End If
    End Sub
    Private Sub EX_PINO_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_PINO.TextChanged

    End Sub

    Private Sub EXNAM_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EXNAM.KeyDown
        If e.KeyCode = Keys.Enter Then
            EXADD.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The handshake with FIpick uses shared fields: NAMQ and TYPQ must be set before the call, and
    ''' ADQ is read only after it returns. TYPQ 'E' matches none of the pick-list filters in this
    ''' class.
    ''' </summary>
    Private Sub EXNAM_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles EXNAM.LostFocus
        NAMQ = EXNAM.Text
        TYPQ = "E"
        FIpick()
        EXADD.Text = ADQ
    End Sub

    Private Sub EXNAM_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EXNAM.TextChanged

    End Sub

    ''' <summary>
    ''' Address boxes move on with Tab, while the name combos move on with Enter. This one leads to
    ''' the buyer combo.
    ''' </summary>
    Private Sub EXADD_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EXADD.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_BUY.Focus()
        End If
    End Sub

    Private Sub EXADD_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EXADD.TextChanged

    End Sub

    ''' <summary>
    ''' Enter takes the buyer combo to its address box. EX_BUY_LostFocus then fills that box through
    ''' FIpick.
    ''' </summary>
    Private Sub EX_BUY_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_BUY.KeyDown
        If e.KeyCode = Keys.Enter Then
            EX_BUYADD.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Leaving EX_BUY with no text still calls FIpick with an empty NAMQ. Whatever ADQ holds
    ''' afterwards overwrites EX_BUYADD.
    ''' </summary>
    Private Sub EX_BUY_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles EX_BUY.LostFocus
        NAMQ = EX_BUY.Text
        TYPQ = "B"
        FIpick()
        EX_BUYADD.Text = ADQ
    End Sub

    Private Sub EX_BUY_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_BUY.TextChanged

    End Sub

    Private Sub EX_BUYADD_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_BUYADD.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_CONSI.Focus()
        End If
    End Sub

    Private Sub EX_BUYADD_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_BUYADD.TextChanged

    End Sub

    Private Sub EX_CONSI_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_CONSI.KeyDown
        If e.KeyCode = Keys.Enter Then
            EX_CONSIADD.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Uses type letter 'C'. No pick list in this class uses that letter, so EX_CONSI has no list
    ''' bound here.
    ''' </summary>
    Private Sub EX_CONSI_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles EX_CONSI.LostFocus
        NAMQ = EX_CONSI.Text
        TYPQ = "C"
        FIpick()
        EX_CONSIADD.Text = ADQ
    End Sub
    Private Sub EX_CONSI_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_CONSI.TextChanged

    End Sub

    Private Sub EX_CONSIADD_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_CONSIADD.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_NOT1.Focus()
        End If
    End Sub

    Private Sub EX_CONSIADD_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_CONSIADD.TextChanged

    End Sub

    Private Sub EX_NOT1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_NOT1.KeyDown
        If e.KeyCode = Keys.Enter Then
            EX_NOT1ADD.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same handshake as the buyer combo, using type 'N' to match the list loaded by nOPICK.
    ''' </summary>
    Private Sub EX_NOT1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles EX_NOT1.LostFocus
        NAMQ = EX_NOT1.Text
        TYPQ = "N"
        FIpick()
        EX_NOT1ADD.Text = ADQ
    End Sub

    Private Sub EX_NOT1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_NOT1.TextChanged

    End Sub

    Private Sub EX_NOT1ADD_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_NOT1ADD.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_NOT2.Focus()
        End If
    End Sub

    Private Sub EX_NOT1ADD_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_NOT1ADD.TextChanged

    End Sub

    Private Sub EX_AGNT_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_AGNT.KeyDown
        If e.KeyCode = Keys.Enter Then
            EX_AGNTADD.Focus()
        End If
    End Sub

    Private Sub EX_AGNT_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles EX_AGNT.LostFocus
        NAMQ = EX_AGNT.Text
        TYPQ = "A"
        FIpick()
        EX_AGNTADD.Text = ADQ
    End Sub

    Private Sub EX_AGNT_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_AGNT.TextChanged

    End Sub

    Private Sub EX_LCAB_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_LCAB.KeyDown
        If e.KeyCode = Keys.Enter Then
            EX_LCABADD.Focus()
        End If
    End Sub

    ''' <summary>
    ''' EX_LCAB and EX_LCOB both pass 'L', the same letter BNKPICK uses for their lists.
    ''' </summary>
    Private Sub EX_LCAB_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles EX_LCAB.LostFocus
        NAMQ = EX_LCAB.Text
        TYPQ = "L"
        FIpick()
        EX_LCABADD.Text = ADQ
    End Sub

    Private Sub EX_LCAB_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_LCAB.TextChanged

    End Sub

    Private Sub EX_LCOB_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_LCOB.KeyDown
        If e.KeyCode = Keys.Enter Then
            EX_LCOBADD.Focus()
        End If
    End Sub

    Private Sub EX_LCOB_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles EX_LCOB.LostFocus
        NAMQ = EX_LCOB.Text
        TYPQ = "L"
        FIpick()
        EX_LCOBADD.Text = ADQ
    End Sub

    Private Sub EX_LCOB_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_LCOB.TextChanged

    End Sub

    Private Sub EX_NOT2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_NOT2.KeyDown
        If e.KeyCode = Keys.Enter Then
            EX_NOT2ADD.Focus()
        End If
    End Sub
    Private Sub EX_NOT2_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles EX_NOT2.LostFocus
        NAMQ = EX_NOT2.Text
        TYPQ = "N"
        FIpick()
        EX_NOT2ADD.Text = ADQ
    End Sub
    Private Sub EX_NOT2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_NOT2.TextChanged

    End Sub

    ''' <summary>
    ''' From the second notify address, the chain goes on to EX_LCOB, then EX_LCAB, then EX_AGNT,
    ''' which is not the order of the combos' LostFocus handlers above.
    ''' </summary>
    Private Sub EX_NOT2ADD_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_NOT2ADD.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_LCOB.Focus()
        End If
    End Sub

    Private Sub EX_NOT2ADD_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_NOT2ADD.TextChanged

    End Sub

    Private Sub EX_LCOBADD_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_LCOBADD.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_LCAB.Focus()
        End If
    End Sub
    Private Sub EX_LCOBADD_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_LCOBADD.TextChanged

    End Sub

    Private Sub EX_LCABADD_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_LCABADD.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_AGNT.Focus()
        End If
    End Sub
    Private Sub EX_LCABADD_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_LCABADD.TextChanged

    End Sub

    ''' <summary>
    ''' After the agent address the chain moves through the payment, draft and document fields to
    ''' EX_CUR, using Tab throughout.
    ''' </summary>
    Private Sub EX_AGNTADD_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_AGNTADD.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_PTERM.Focus()
        End If
    End Sub

    Private Sub EX_AGNTADD_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_AGNTADD.TextChanged

    End Sub

    Private Sub EX_PTERM_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_PTERM.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_DRAFT1.Focus()
        End If
    End Sub

    Private Sub EX_PTERM_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_PTERM.TextChanged

    End Sub

    Private Sub EX_DRAFT1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_DRAFT1.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_DRAFT2.Focus()
        End If
    End Sub

    Private Sub EX_DRAFT1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_DRAFT1.TextChanged

    End Sub

    Private Sub EX_DRAFT2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_DRAFT2.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_DOINV.Focus()
        End If
    End Sub

    Private Sub EX_DRAFT2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_DRAFT2.TextChanged

    End Sub

    Private Sub EX_DOINV_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_DOINV.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_DOCOO.Focus()
        End If
    End Sub

    Private Sub EX_DOINV_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_DOINV.TextChanged

    End Sub

    Private Sub EX_DOCOO_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_DOCOO.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_CUR.Focus()
        End If
    End Sub

    Private Sub EX_DOCOO_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_DOCOO.TextChanged

    End Sub

    ''' <summary>
    ''' From the currency field, Enter moves through EX_SHIPM, EX_LCW, EX_LCAMT and EX_AGNTCOM.
    ''' </summary>
    Private Sub EX_CUR_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_CUR.KeyDown
        If e.KeyCode = Keys.Enter Then
            EX_SHIPM.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Relabels the item grid's rate and amount headings with the currency typed here. For example,
    ''' "USD" gives "Rate in USD" and "Amount in USD".
    ''' </summary>
    Private Sub EX_CUR_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles EX_CUR.LostFocus
        With IGRID.Splits(0)
            ' The columns are addressed by display position 10 and 11, so IGRID must keep its rate
            ' and amount columns at those positions.
            .DisplayColumns(10).DataColumn.Caption = "Rate in " & EX_CUR.Text
            .DisplayColumns(11).DataColumn.Caption = "Amount in " & EX_CUR.Text
        End With
    End Sub
    Private Sub EX_CUR_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_CUR.TextChanged

    End Sub

    Private Sub EX_SHIPM_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_SHIPM.KeyDown
        If e.KeyCode = Keys.Enter Then
            EX_LCW.Focus()
        End If
    End Sub
    Private Sub EX_SHIPM_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_SHIPM.TextChanged

    End Sub

    Private Sub EX_LCW_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_LCW.KeyDown
        If e.KeyCode = Keys.Enter Then
            EX_LCAMT.Focus()
        End If
    End Sub

    Private Sub EX_LCW_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_LCW.TextChanged

    End Sub

    Private Sub EX_LCAMT_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_LCAMT.KeyDown
        If e.KeyCode = Keys.Enter Then
            EX_AGNTCOM.Focus()
        End If
    End Sub

    Private Sub EX_LCAMT_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_LCAMT.TextChanged

    End Sub

    ''' <summary>
    ''' The last field on the first tab page: Enter switches the docking tab to page 1 before
    ''' focusing EX_BC1, because a control on a hidden page cannot take focus.
    ''' </summary>
    Private Sub EX_AGNTCOM_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_AGNTCOM.KeyDown
        If e.KeyCode = Keys.Enter Then
            C1DockingTab1.SelectedIndex = 1
            EX_BC1.Focus()
        End If
    End Sub

    Private Sub EX_AGNTCOM_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_AGNTCOM.TextChanged

    End Sub

    ''' <summary>
    ''' On the second page the chain moves with Tab from EX_BC1 to EX_BC2 and then EX_BC3.
    ''' </summary>
    Private Sub EX_BC1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_BC1.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_BC2.Focus()
        End If
    End Sub

    Private Sub EX_BC1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_BC1.TextChanged

    End Sub

    Private Sub EX_BC2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles EX_BC2.KeyDown
        If e.KeyCode = Keys.Tab Then
            EX_BC3.Focus()
        End If
    End Sub

    Private Sub EX_BC2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EX_BC2.TextChanged

    End Sub

End Class
