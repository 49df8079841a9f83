' Stand-in for the Windows account: WindowsIdentity.GetCurrent.User throws NotImplementedException under Mono.
' Compiled into the program only where the build is not on Windows. The serial (User.Value) is a
' security identifier computed from this machine's name and the current user's name.
Namespace System.Security.Principal
    Friend Class WindowsIdentity
        Public Shared Function GetCurrent() As WindowsIdentity
            Return New WindowsIdentity()
        End Function

        Public ReadOnly Property User As SecurityIdentifier
            Get
                Return New SecurityIdentifier("S-1-5-21-" & NumberOf(Environment.MachineName) & "-" &
                                              NumberOf(Environment.UserName) & "-1001")
            End Get
        End Property

        Private Shared Function NumberOf(text As String) As UInteger
            Dim n As ULong = 5381
            For Each c As Char In text
                n = (n * 33 + AscW(c)) Mod 4294967291UL
            Next
            Return CUInt(n)
        End Function
    End Class
End Namespace
