' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is not to be
' had on Mono: only the Format that Form1 calls, handed on to Microsoft.VisualBasic.Strings.Format.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        Public Function Format(ByVal Expression As Object, ByVal Style As String) As String
            Return Microsoft.VisualBasic.Strings.Format(Expression, Style)
        End Function

    End Module

End Namespace
