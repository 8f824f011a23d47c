''' <summary>
''' Keeps a SQL Server database's schema in step: every view is dropped and one joined export view
''' rebuilt, a named table's existence is checked, and missing columns are added. PICKNEWFLD stores
''' each base-table column of the database on SQLCNN in the SQFILE table on the OLE DB connection
''' CNNREPX, with the column type written out as DDL text. TABL_FLD_CHK later reads SQFILE back and
''' runs ALTER TABLE for each listed column missing from an existing table on SQLCNN, so SQFILE is
''' the hand-off between the two. The TABLE_SET routines share the module fields NMGH, SQL1 and
''' TBL_PRCS.
''' </summary>
Module VIEW_SET
    Public Sub VIEWSET()
        Dim CSTR1, VWNM
        VWNM = ""
        Dim SQACMD As String
        ' Lists every view. The whole list is loaded before any view is dropped, so the drops
        ' cannot disturb the loop.
        SQACMD = "SELECT * FROM SYSOBJECTS WHERE XTYPE='V'"
        Dim CM11 As New BindingContext
        Dim SQLDACMD2 As New SqlClient.SqlDataAdapter(SQACMD, SQLCNN)
        Dim SQLDS2 As New DataSet
        SQLDACMD2.Fill(SQLDS2, "QUERYDATA")
        Dim CNT1 As BindingManagerBase
        CNT1 = CM11(SQLDS2, "QUERYDATA")
        Dim VCNT, CNT
        If CNT1.Count >= 1 Then
            For CNT = 0 To CNT1.Count - 1
                CNT1.Position = CNT
                ' The binding position just walks the rows, so Position always equals the row
                ' index CNT.
                VWNM = SQLDS2.Tables("QUERYDATA").Rows(CNT1.Position).Item("NAME")
                CSTR1 = "DROP VIEW " & VWNM
                Dim DA1 As New SqlClient.SqlDataAdapter(CSTR1, SQLCNN)
                Dim DS1 As New DataSet
                ' Fill runs the DROP VIEW text as a batch. It opens and closes SQLCNN itself when
                ' the connection is closed, so SQLCNN must be closed on entry or the Open below
                ' throws.
                DA1.Fill(DS1)
            Next
        End If
        ' Built after all views are gone. Each EXPORT_MAIN row appears once for each EXPORT_NGO
        ' row that matches on both INV_NO and EXPORT_COMP_CODE, and once with null NGO columns
        ' when none matches.
        CSTR1 = "CREATE VIEW [dbo].[EX_Q1] AS SELECT dbo.EXPORT_MAIN.*, dbo.EXPORT_NGO.BANK_FBN_NO, dbo.EXPORT_NGO.BANK_FBNDATE, dbo.EXPORT_NGO.BANK_TXN_TYPE, dbo.EXPORT_NGO.BANK_EX_RATE, dbo.EXPORT_NGO.BANK_FOB_VALUE_RS, dbo.EXPORT_NGO.BANK_INS_PRE_RS," & _
                "dbo.EXPORT_NGO.BANK_TOTAL_AMT_IN_RS, dbo.EXPORT_NGO.BANK_INTEREST, dbo.EXPORT_NGO.BANK_P_T_EXP, dbo.EXPORT_NGO.BANK_COMM," & _
                "dbo.EXPORT_NGO.BANK_NET_AMOUNT, dbo.EXPORT_NGO.COM_EX_RATE, dbo.EXPORT_NGO.COM_BANK_TT_DD, dbo.EXPORT_NGO.COM_DATE," & _
                "dbo.EXPORT_NGO.COM_AMT_IN_DOL, dbo.EXPORT_NGO.COM_AMT_IN_RS, dbo.EXPORT_NGO.DEPB_CLAIM, dbo.EXPORT_NGO.DEPB_LIC_NO," & _
                "dbo.EXPORT_NGO.DEPB_AMT, dbo.EXPORT_NGO.DEPB_LIC_DATE, dbo.EXPORT_NGO.TERM_NO_OF_DAYS, dbo.EXPORT_NGO.TERM_DUE_DATE," & _
                "dbo.EXPORT_NGO.TERM_RATE_OF_INT, dbo.EXPORT_NGO.ECGC_DECL, dbo.EXPORT_NGO.FB_ACEPT, dbo.EXPORT_NGO.TXN_TYPE," & _
                "dbo.EXPORT_NGO.CONSI_TYPE AS Expr1, dbo.EXPORT_NGO.CONSI_INS_CERT_NO, dbo.EXPORT_NGO.CONSI_INS_CERT_DATE," & _
                "dbo.EXPORT_NGO.CONSI_INS_VALUE, dbo.EXPORT_NGO.CONSI_INS_AMT, dbo.EXPORT_NGO.CONSI_INS_RATE, dbo.EXPORT_NGO.CONSI_INS_PREMIUM," & _
                "dbo.EXPORT_NGO.SHIP_DATE, dbo.EXPORT_NGO.SHIP_LET_EX_DATE, dbo.EXPORT_NGO.SHIP_EX_RATE, dbo.EXPORT_NGO.SHIP_COM_DOL," & _
                "dbo.EXPORT_NGO.SHIP_FOB_VALUE, dbo.EXPORT_NGO.SHIP_FRT_RS, dbo.EXPORT_NGO.SHIP_INS_PREMIUM, dbo.EXPORT_NGO.SHIP_TOTAL_RS," & _
                "dbo.EXPORT_NGO.PAYR_TYPE, dbo.EXPORT_NGO.PAYR_DATE, dbo.EXPORT_NGO.PAYR_AMT_DOL, dbo.EXPORT_NGO.PAYR_AMT_RS," & _
                "dbo.EXPORT_NGO.PAYR_LESS_RELSED_DOL, dbo.EXPORT_NGO.PAYR_LESS_RELSED_RS, dbo.EXPORT_NGO.PAYR_REMARKS," & _
                "dbo.EXPORT_NGO.SHIPMENT_TXN_TYPE, dbo.EXPORT_NGO.CUSTOM_CL_TYPE, dbo.EXPORT_NGO.FBN_NGO_BANK, dbo.EXPORT_NGO.FBN_NGO_BANK_ADD," & _
                "dbo.EXPORT_NGO.BRC_DATE, dbo.EXPORT_NGO.BRC_PLACE, dbo.EXPORT_NGO.BRC_NAME, dbo.EXPORT_NGO.BRC_DESIG, dbo.EXPORT_NGO.BRC_ADDRESS," & _
                "dbo.EXPORT_NGO.BRC_FAX, dbo.EXPORT_NGO.BRC_PHONE FROM dbo.EXPORT_MAIN LEFT OUTER JOIN dbo.EXPORT_NGO ON dbo.EXPORT_MAIN.INV_NO = dbo.EXPORT_NGO.INV_NO AND " & _
                "dbo.EXPORT_MAIN.EXPORT_COMP_CODE = dbo.EXPORT_NGO.EXPORT_COMP_CODE"
        Dim SQLR1 As New SqlClient.SqlCommand(CSTR1, SQLCNN)
        SQLCNN.Open()
        ' CREATE VIEW must be the only statement in its batch, so it runs as a command of its own.
        SQLR1.ExecuteNonQuery()
        SQLCNN.Close()


    End Sub

End Module

Module TABLE_SET
    ''' <summary>
    ''' NMGH is the table name TABL_CHK looks for, SQL1 is the statement TABUPD runs, and TBL_PRCS
    ''' is the result flag of TABL_CHK.
    ''' </summary>
    Private TBL_PRCS, NMGH, SQL1
    Private BAKREP1 As SqlClient.SqlCommand
    ''' <summary>
    ''' Runs SQL1 on its own open and close of SQLCNN, so SQL1 must be set first and SQLCNN must be
    ''' closed when this is called.
    ''' </summary>
    Private Sub TABUPD()
        SQLCNN.Open()
        BAKREP1 = New SqlClient.SqlCommand(SQL1, SQLCNN)
        BAKREP1.ExecuteNonQuery()
        SQLCNN.Close()
    End Sub
    Public Sub TABLESET()
        TBL_PRCS = 0

    End Sub
    Private Sub TABL_CHK()
        TBL_PRCS = 0
        Dim CM21 As New BindingContext
        Dim SQACMD As String
        ' Only user tables are searched. UPPER on both sides makes the match case-insensitive, so
        ' NMGH "invoice" finds a table named INVOICE.
        SQACMD = "SELECT * FROM SYSOBJECTS WHERE XTYPE='U' AND UPPER(NAME)=UPPER(@NAME)"
        Dim SQLDACMD2 As New SqlClient.SqlDataAdapter(SQACMD, SQLCNN)
        SQLDACMD2.SelectCommand.Parameters.AddWithValue("@NAME", Convert.ToString(NMGH))
        Dim SQLDS2 As New DataSet
        SQLDACMD2.Fill(SQLDS2, "QUERYDATA")
        If CM21(SQLDS2, "QUERYDATA").Count = 0 Then
            ' A flag of 1 means no such table exists; it stays 0 when the table is found.
            TBL_PRCS = 1
        End If


    End Sub
End Module
Module FIELD_SET
    Public Sub TABL_FLD_CHK()
        Dim FSTR
        Dim CNT
        Dim TBNM, FDNM, FDTY, FXSTR, FATSTR
        CNT = 0
        FSTR = "select * from SQFILE"
        ' Opened once for every lookup and ALTER in the loop; the Finally block closes it even
        ' when a statement throws.
        SQLCNN.Open()
        Try
            Dim CM11 As New BindingContext
            ' The adapter opens and closes CNNREPX itself to read the snapshot that PICKNEWFLD
            ' wrote.
            Dim SQLDACMD2 As New OleDb.OleDbDataAdapter(FSTR, CNNREPX)
            Dim SQLDS2 As New DataSet
            SQLDACMD2.Fill(SQLDS2, "QUERYDATA")
            Dim SQLDS3 As BindingManagerBase
            SQLDS3 = CM11(SQLDS2, "QUERYDATA")
            Dim RXX As DataRow
            If SQLDS3.Count >= 1 Then
                For POS As Integer = 0 To SQLDS3.Count - 1
                    SQLDS3.Position = POS
                    RXX = SQLDS2.Tables("QUERYDATA").Rows(SQLDS3.Position)
                    ' Names are upper-cased to match the UPPER() comparisons in the schema queries
                    ' below.
                    TBNM = UCase(RXX.Item("TBL_NAME"))
                    FDNM = UCase(RXX.Item("COL_NAME"))
                    FDTY = RXX.Item("D_TYPE")
                    ' INFORMATION_SCHEMA reports max-length types with length -1, so PICKNEWFLD stores
                    ' nvarchar(max) as "nvarchar(-1)". Every "(-1)" form is turned back here.
                    If Right(FDTY, 4) = "(-1)" Then
                        FDTY = Replace(FDTY, "(-1)", "(max)")

                    End If
                    FATSTR = "select * from INFORMATION_SCHEMA.COLUMNS WHERE UPPER(TABLE_NAME)=@TBNM"
                    Dim CM12 As New BindingContext
                    Dim SQLDACMD3 As New SqlClient.SqlDataAdapter(FATSTR, SQLCNN)
                    SQLDACMD3.SelectCommand.Parameters.AddWithValue("@TBNM", TBNM)
                    Dim SQLDS3A As New DataSet
                    SQLDACMD3.Fill(SQLDS3A, "QUERYDATA")
                    ' A table that does not exist in the database is skipped, because this routine
                    ' adds columns and never creates tables.
                    If CM12(SQLDS3A, "QUERYDATA").Count = 0 Then

                    Else
                        FXSTR = "select * from INFORMATION_SCHEMA.COLUMNS WHERE UPPER(TABLE_NAME)=@TBNM AND UPPER(COLUMN_NAME)=@FDNM"
                        Dim CM13 As New BindingContext
                        Dim SQLDACMD4 As New SqlClient.SqlDataAdapter(FXSTR, SQLCNN)
                        SQLDACMD4.SelectCommand.Parameters.AddWithValue("@TBNM", TBNM)
                        SQLDACMD4.SelectCommand.Parameters.AddWithValue("@FDNM", FDNM)
                        Dim SQLDS4 As New DataSet
                        SQLDACMD4.Fill(SQLDS4, "QUERYDATA")
                        If CM13(SQLDS4, "QUERYDATA").Count = 0 Then
                            ' For a row with TBL_NAME "inv", COL_NAME "rate" and D_TYPE
                            ' "decimal(18,2)", this builds "ALTER TABLE INV ADD RATE
                            ' decimal(18,2)".
                            FSTR = "ALTER TABLE " & TBNM & " ADD " & FDNM & " " & FDTY
                            Dim SQLR1 As New SqlClient.SqlCommand(FSTR, SQLCNN)
                            SQLR1.ExecuteNonQuery()
                        End If
                    End If
                    RXX = Nothing
                Next
            End If


        Finally
            SQLCNN.Close()
        End Try

    End Sub

    Public Sub PICKNEWFLD()

        Dim SSTR
        ' Clears the previous snapshot so that SQFILE holds only the current schema.
        SSTR = "DELETE FROM SQFILE"
        Dim SQLCMD1 As New OleDb.OleDbCommand(SSTR, CNNREPX)
        CNNREPX.Open()
        SQLCMD1.ExecuteNonQuery()
        CNNREPX.Close()
        CNNREPX.Open()
        Dim CNT
        Dim AA, FDNM, FDTY, FDTM, FDMX
        Dim RSTR As String
        CNT = 0
        ' INFORMATION_SCHEMA.COLUMNS also lists the columns of views. Those rows are removed after
        ' this loop.
        RSTR = "select TABLE_NAME,COLUMN_NAME,DATA_TYPE,CHARACTER_MAXIMUM_LENGTH,NUMERIC_PRECISION,NUMERIC_SCALE from INFORMATION_SCHEMA.COLUMNS"
        Dim CMDS1 As New BindingContext
        Dim SDRS1 As New SqlClient.SqlDataAdapter(RSTR, SQLCNN)
        Dim DSRS1 As New DataSet
        SDRS1.Fill(DSRS1, "QUERYDATA")
        Dim BMGRS As BindingManagerBase
        BMGRS = CMDS1(DSRS1, "QUERYDATA")

        If BMGRS.Count >= 1 Then
            For POS As Integer = 0 To BMGRS.Count - 1
                BMGRS.Position = POS
                Dim DRR As DataRow
                DRR = DSRS1.Tables("QUERYDATA").Rows(BMGRS.Position)
                FDTM = DRR.Item("TABLE_NAME")
                FDNM = DRR.Item("COLUMN_NAME")
                FDTY = DRR.Item("DATA_TYPE")
                FDMX = DRR.Item("CHARACTER_MAXIMUM_LENGTH")
                AA = FDTY
                ' Decimal and numeric types take their precision and scale, so 18 and 2 give
                ' "decimal(18,2)". LTrim removes the leading space that Str puts before positive
                ' numbers.
                If FDTY = "decimal" Or FDTY = "numeric" Then
                    AA = AA + "(" + LTrim(Str(DRR.Item("NUMERIC_PRECISION"))) + "," + LTrim(Str(DRR.Item("NUMERIC_SCALE"))) + ")"
                ElseIf Not (IsDBNull(FDMX)) And FDTY <> "text" And FDTY <> "ntext" Then
                    AA = AA + "(" + LTrim(Str(FDMX)) + ")"
                End If

                ' OLE DB binds each ? by position, so the parameters must be added in column
                ' order; their names play no part in the matching.
                SSTR = "INSERT INTO SQFILE (TBL_NAME,COL_NAME,D_TYPE) VALUES (?,?,?)"
                Dim SQLCMD As New OleDb.OleDbCommand(SSTR, CNNREPX)
                SQLCMD.Parameters.AddWithValue("@TBL_NAME", FDTM)
                SQLCMD.Parameters.AddWithValue("@COL_NAME", FDNM)
                SQLCMD.Parameters.AddWithValue("@D_TYPE", AA)
                SQLCMD.ExecuteNonQuery()

            Next
        End If
        CNNREPX.Close()
        CNNREPX.Open()
        Dim NAM1, stxt
        Dim SQST1 As OleDb.OleDbCommand
        RSTR = "SELECT * FROM SYSOBJECTS WHERE XTYPE='V'"
        Dim CMDS2 As New BindingContext
        Dim SDRS2 As New SqlClient.SqlDataAdapter(RSTR, SQLCNN)
        Dim DSRS2 As New DataSet
        SDRS2.Fill(DSRS2, "QUERYDATA")
        Dim BMGRS2 As BindingManagerBase
        BMGRS2 = CMDS2(DSRS2, "QUERYDATA")
        If BMGRS2.Count >= 1 Then
            For POS As Integer = 0 To BMGRS2.Count - 1
                BMGRS2.Position = POS
                Dim DRR As DataRow
                DRR = DSRS2.Tables("QUERYDATA").Rows(BMGRS2.Position)
                NAM1 = UCase(DRR.Item("NAME"))
                ' Removes each view's rows without regard to case, leaving only base-table columns
                ' for TABL_FLD_CHK.
                stxt = "delete from SQFILE where ucase(tbl_name)=?"
                SQST1 = New OleDb.OleDbCommand(stxt, CNNREPX)
                SQST1.Parameters.AddWithValue("@TBL_NAME", NAM1)
                SQST1.ExecuteNonQuery()
                DRR = Nothing

            Next

        End If

        CNNREPX.Close()


    End Sub
End Module
