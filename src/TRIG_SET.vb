''' <summary>
''' Opens and then closes the shared SQL connection, and shows an update message.
''' </summary>
Module TRIG_SET


    Private BAKREP1 As SqlClient.SqlCommand
    Public Sub Create_Trig()
        SQLCNN.Open()
        SQLCNN.Close()
        MsgBox("UPDATED.....")
    End Sub
End Module
