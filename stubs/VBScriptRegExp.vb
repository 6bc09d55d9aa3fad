' Stand-in for VBScript's RegExp, a Windows COM object that this machine lacks. CreateObject("vbscript.regexp")
' finds this class of the program by its ProgId. It holds the members that LanteLin calls and hands the
' match on to System.Text.RegularExpressions.
<System.Runtime.InteropServices.ProgId("VBScript.RegExp")>
Public Class VBScriptRegExp

    Public Property Pattern As String

    Public Function Test(ByVal sourceString As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(sourceString, Pattern)
    End Function

End Class
