' Looks up an address by name and type, resets the entry fields, recomputes one amount from the
' freight rate, and deletes a document's rows from four tables. FIpick reads NAMQ and TYPQ and
' leaves its result in ADQ. The delete handler runs all four deletes in one transaction on the
' shared SQLCNN connection. It then calls rfsh and returns focus to the first tab.
Imports System.Data.SqlClient

Partial Public Class EXForm
    Inherits System.Windows.Forms.Form

    Private Sub FIpick()
        ' ADQ is cleared first, so it stays empty when no row matches or when MADDRESS is null.
        ADQ = ""

        Dim I As Integer
        Dim Sqlst As String
        Sqlst = "SELECT * FROM MFILE WHERE MNAME=@MNAME AND TYPE=@TYPE"

        Dim CMMD As New SqlDataAdapter(Sqlst, SQLCNN)
        CMMD.SelectCommand.Parameters.AddWithValue("@MNAME", Convert.ToString(NAMQ))
        CMMD.SelectCommand.Parameters.AddWithValue("@TYPE", Convert.ToString(TYPQ))
        Dim DS As New DataSet

        Dim BMC As BindingManagerBase
        CMMD.Fill(DS, "MFILE")

        BMC = Me.BindingContext(DS, "MFILE")
        I = BMC.Count
        ' If several rows match, only the first one filled into the data set supplies the address.
        If I >= 1 Then
            BMC.Position = 0
            With DS.Tables("MFILE").Rows(BMC.Position)
                If Not IsDBNull(.Item("MADDRESS")) Then
                    ADQ = .Item("MADDRESS")
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Sets every date picker to today and every amount field to zero.
    ''' </summary>
    Private Sub FLDBLK()
        RCVD.Value = Today
        EX_BLDT.Value = Today
        EX_RCACDT.Value = Today
        EX_LCVD.Value = Today
        EX_SHPV.Value = Today
        EX_LCAMT.Value = 0
        EX_AGNTCOM.Value = 0
        EX_RCACQ.Value = 0
        EX_MO.Value = 0
        EX_BR.Value = 0
        EX_DD.Value = 0
        EX_OG.Value = 0
        EX_LG.Value = 0
        EX_LB.Value = 0
        EX_NOCT.Value = 0
        EX_FR.Value = 0
        EX_THC.Value = 0
        EX_TINVAMT.Value = 0
        EX_FCR.Value = 0
        EX_FAD.Value = 0
        EX_FARS.Value = 0
        EX_LADV.Value = 0
        EX_LOTHAMT.Value = 0
        EX_INSR.Value = 0
        EX_INSAMT.Value = 0
        EX_TOTAMT.Value = 0
    End Sub

    Private Sub EX_FR_LostFocus(sender As Object, e As System.EventArgs) Handles EX_FR.LostFocus
        ' With 3 in EX_NOCT and a rate of 1200, EX_FAD becomes 3600. This runs only when EX_FR
        ' loses focus, so changing EX_NOCT alone leaves EX_FAD unchanged.
        EX_FAD.Value = EX_NOCT.Value * EX_FR.Value
    End Sub

    Private Sub EX_FR_TextChanged(sender As Object, e As System.EventArgs) Handles EX_FR.TextChanged

    End Sub

    Private Sub EX_FR_ValueChanged(sender As Object, e As System.EventArgs) Handles EX_FR.ValueChanged

    End Sub
    Private Sub C1Button2_Click(sender As Object, e As System.EventArgs) Handles C1Button2.Click
        Dim DS
        If MsgBox("Are you Sure to delete Document....", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Message") = MsgBoxResult.Yes Then
            Dim CMND As SqlCommand
            DS = "DELETE FROM EXPORT_MAIN WHERE EXPORT_COMP_CODE=@CODE AND EXPORT_SER=@SER AND EXPORT_SCN=@SCN"
            Dim SCNN, MNN
            MNN = "DELETE FROM EXPORT_ITEM WHERE EXPORT_COMP_CODE=@CODE AND EXPORT_SER=@SER AND EXPORT_SCN=@SCN"
            SCNN = "DELETE FROM EXPORT_CONT WHERE EXPORT_COMP_CODE=@CODE AND EXPORT_SER=@SER AND EXPORT_SCN=@SCN"
            Dim BSET = "DELETE FROM EXPORT_BSET WHERE EXPORT_COMP_CODE=@CODE AND EXPORT_SER=@SER AND EXPORT_SCN=@SCN"
            ' A connection left open is closed and reopened, so the transaction always starts on a
            ' newly opened connection.
            If SQLCNN.State = ConnectionState.Open Then SQLCNN.Close()
            SQLCNN.Open()
            Dim SMST As SqlTransaction

            SMST = SQLCNN.BeginTransaction()
            CMND = New SqlCommand(DS, SQLCNN, SMST)
            Dim CMND1 As SqlCommand
            Dim CMND2 As SqlCommand
            CMND1 = New SqlCommand(MNN, SQLCNN, SMST)
            CMND2 = New SqlCommand(SCNN, SQLCNN, SMST)
            Dim CMND3 As SqlCommand
            CMND3 = New SqlCommand(BSET, SQLCNN, SMST)

            ' All four commands get the same company code, serial and number, so each delete
            ' targets the same document key.
            For Each CMD As SqlCommand In {CMND, CMND1, CMND2, CMND3}
                CMD.Parameters.AddWithValue("@CODE", SOFT_CODE)
                CMD.Parameters.AddWithValue("@SER", EXSC.Text)
                CMD.Parameters.AddWithValue("@SCN", EXSCN.Value)
            Next

            Try
                CMND.ExecuteNonQuery()
                CMND1.ExecuteNonQuery()
                CMND2.ExecuteNonQuery()
                CMND3.ExecuteNonQuery()
                SMST.Commit()
            Catch
                SMST.Rollback()
                Throw
            Finally
                SQLCNN.Close()
            End Try

            ' This step is reached only after a commit, so the screen is refreshed only when the
            ' document is actually gone.
            rfsh()
            Beep()
            C1DockingTab1.SelectedIndex = 0
            EXSC.Focus()
        End If
    End Sub

    Private Sub EXSCN_ValueChanged(sender As Object, e As System.EventArgs) Handles EXSCN.ValueChanged

    End Sub

    Private Sub EX_FCR_ValueChanged(sender As Object, e As System.EventArgs) Handles EX_FCR.ValueChanged

    End Sub
End Class
