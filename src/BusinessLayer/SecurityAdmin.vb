' Business layer: security administrator roles.
Namespace Passwordstate

    Public Class SecurityAdmin

        ' True only when the signed-in user holds Role in the SecurityAdminRoles table.
        Public Shared Function QueryIfSecurityAdminRole(Role As String) As Boolean
            ' Having no session state or no signed-in user counts as not holding the role, instead
            ' of throwing.
            Dim Session As System.Web.SessionState.HttpSessionState = HttpContext.Current.Session
            If Session Is Nothing OrElse Session("UserID") Is Nothing Then
                Return False
            End If
            Dim UserID As Integer = CInt(Session("UserID"))

            SyncLock DataStore.Lock
                Dim ds As DataSet = DataStore.Load()
                For Each dr As DataRow In ds.Tables("SecurityAdminRoles").Rows
                    ' Role matches only exactly, case included; returning inside SyncLock still
                    ' releases the lock.
                    If CInt(dr("UserID")) = UserID AndAlso dr("Role").ToString() = Role Then
                        Return True
                    End If
                Next
            End SyncLock
            Return False
        End Function

    End Class

End Namespace
