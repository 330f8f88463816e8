Imports System.Runtime.InteropServices
Imports System.Security

Namespace EvtaNex.Authentication
    Public Class Security

        ' The plain text of a SecureString; the unmanaged copy is zeroed and freed at once.
        Public Shared Function ConvertToUnsecureString(ByVal securePassword As SecureString) As String
            If securePassword Is Nothing Then Throw New ArgumentNullException("securePassword")
            Dim unmanagedString As IntPtr = IntPtr.Zero
            Try
                unmanagedString = Marshal.SecureStringToGlobalAllocUnicode(securePassword)
                Return Marshal.PtrToStringUni(unmanagedString)
            Finally
                Marshal.ZeroFreeGlobalAllocUnicode(unmanagedString)
            End Try
        End Function

    End Class
End Namespace
