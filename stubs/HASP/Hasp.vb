' Stand-in for the Aladdin HASP (Sentinel) dongle API (Aladdin.HASP): a key that is never attached, so every login and every key search finds none.
Namespace Aladdin.HASP

    Public Enum HaspStatus
        StatusOk = 0
        HaspNotFound = 1
    End Enum

    Public Class HaspFeature
        Public ReadOnly Property FeatureId As Integer

        Private Sub New(ByVal id As Integer)
            FeatureId = id
        End Sub

        Public Shared Function FromFeature(ByVal id As Integer) As HaspFeature
            Return New HaspFeature(id)
        End Function
    End Class

    ''' <summary>
    ''' A session with a key holding one feature. No key is ever present on this host: Login fails
    ''' with HaspNotFound and the session never opens.
    ''' </summary>
    Public Class Hasp
        Public Const SessionInfo As String = "<haspformat format=""sessioninfo""/>"

        Public ReadOnly Property Feature As HaspFeature

        Public Sub New(ByVal feature As HaspFeature)
            Me.Feature = feature
        End Sub

        Public ReadOnly Property IsLoggedIn As Boolean
            Get
                Return False
            End Get
        End Property

        Public Function Login(ByVal vendorCode As String) As HaspStatus
            Return HaspStatus.HaspNotFound
        End Function

        Public Function Logout() As HaspStatus
            Return HaspStatus.HaspNotFound
        End Function

        Public Function GetSessionInfo(ByVal format As String, ByRef info As String) As HaspStatus
            info = Nothing
            Return HaspStatus.HaspNotFound
        End Function

        ''' <summary>Lists the attached keys: there are none.</summary>
        Public Shared Function GetInfo(ByVal scope As String, ByVal format As String, ByVal vendorCode As String, ByRef info As String) As HaspStatus
            info = Nothing
            Return HaspStatus.HaspNotFound
        End Function
    End Class
End Namespace
