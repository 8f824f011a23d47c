Module Module1
    '------SYSTEM FILES ONLY----'
    Public SQLCNN As New SqlClient.SqlConnection
    Public MASTERDATASET As New DataSet
    Public SETUPDATASET As New DataSet
    Public USRDATASET As New DataSet
    Public UFILESET As New DataSet
    Public DATA_sRV = ".\FOODGRAIN"
    Public Const soft_ver = "Export v4.0"
    Public Const PSSW = "YOUR_PASSWORD"

    Public DOCT(20) As String
    Public DOCTX As String
    Public PICNM As String
    Public DRVX, ussr, USSR_COD, OSMOD, OSMODAUTO, cash_open, upassx, upassxx, ufound As Object
    Public USSRP, SOFT_CNM, SOFT_ADD, SOFT_PLC, SOFT_CODE, SOFT_PASS As Object
    Public SOFT_HEAD, SOFT_FOOT, SOFT_FILE, SRRR, feed_type As Object
    Public SOFT_STL, SOFT_OPT As Object
    Public keygold(100), keygoldco(100), keykeyco, KEYKEY As Object


    '-----------------------COMPANY SELECTION FROM MAIN-----------------------------
    Public XCODE As Object
    '-----------------------COMPANY SELECTION FROM MAIN-----------------------------

    Public dsntmp As Object = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Jet OLEDB:Database Password=;Data Source=c:\EMSTEMP\EMS_MAIN.mdb"
    Public cnntmp As New OleDb.OleDbConnection(dsntmp)
    Public txth, findhasp, progid, vendorCode, sFormName, CHQNAME, APATH, COLLR, REP_NO, PROCES As Object
    Public XBM As BindingManagerBase
    Public goldv, menucode As Object
    Public CNNREPX As New OleDb.OleDbConnection
    Public conm, coco, mmcode, supv As Object
    Public X_BHARTI, X_BAG, X_WET As Object
    Public ITMODX As Object
    Public commod As Object

    Public COLOGO As Object ' top main form logo

    Sub MYSETUP()
        Dim adpr As New SqlClient.SqlDataAdapter("SELECT * FROM SETUP", SQLCNN)
        Dim dssr As New DataSet
        adpr.Fill(dssr, "SETUP")
        SETUPDATASET = dssr
    End Sub
    Sub user_pick()
        ufound = 0
        Dim adpr As New SqlClient.SqlDataAdapter("SELECT * FROM UFILE WHERE UNAME=@UNAME AND UPASS=@UPASS", SQLCNN)
        adpr.SelectCommand.Parameters.AddWithValue("@UNAME", CStr(ussr))
        adpr.SelectCommand.Parameters.AddWithValue("@UPASS", CStr(upassxx))
        Dim dssr As New DataSet
        adpr.Fill(dssr, "UFILE")
        USRDATASET = dssr
    End Sub
    Sub PASS_CNVT()
        Dim supvx As Object
        Dim bx As Object
        Dim ln As Object
        Dim i As Object
        bx = Trim(upassx)
        ln = Len(bx)
        upassxx = ""
        For i = 1 To ln
            upassxx = upassxx + Chr(Asc(Mid(bx, i, 1)) + (100 + i))
        Next
        bx = Trim("Supervisor")
        ln = Len(bx)
        supvx = ""
        For i = 1 To ln
            supvx = supvx + Chr(Asc(Mid(bx, i, 1)) + (100 + i))
        Next
    End Sub
    ''' <summary>
    ''' Runs the commands in order in one transaction on their open connection, so a save that
    ''' deletes a row and inserts it again keeps the old row when the insert fails.
    ''' </summary>
    Public Sub ExecuteTogether(ByVal ParamArray cmds() As SqlClient.SqlCommand)
        Dim trn As SqlClient.SqlTransaction = cmds(0).Connection.BeginTransaction()
        Try
            For Each cmd As SqlClient.SqlCommand In cmds
                cmd.Transaction = trn
                cmd.ExecuteNonQuery()
            Next
            trn.Commit()
        Catch
            trn.Rollback()
            Throw
        End Try
    End Sub
    Public Function IsFormOpen(ByVal sFormName As String) As Boolean

        Dim frm As Form
        Dim bRet As Boolean = False

        'Loop thru the Application's OpenForms collection the activated active forms.. 
        For Each frm In System.Windows.Forms.Application.OpenForms

            'Compare the name of this forms in the collection to the one that we're 
            'checking.
            If LCase(Trim(frm.Name)) = LCase(Trim(sFormName)) Then

                bRet = True
                Exit For

            End If

        Next

        'Return the True or False result...
        Return bRet

    End Function
End Module
