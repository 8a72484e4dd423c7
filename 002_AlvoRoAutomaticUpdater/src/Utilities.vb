''' <summary>
''' Holds install-location paths and two helpers: Coalesce swaps database nulls, Nothing or,
''' optionally, empty strings for a default, and IsVersionNewer compares dotted version strings part
''' by part.
''' </summary>
Module Utilities

    ''' <summary>
    ''' Each path ends in a backslash so that a file name can be appended directly.
    ''' </summary>
    Public PDPath As String = System.IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData), "Garvidor\DRASARIO Parts Locator") & "\"
    Public PFPath As String = System.IO.Path.Combine(System.IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles), "Garvidor"), "DRASARIO Parts Locator") & "\"
    Public ProcommPlusPath1 As String = System.IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles), "Symantec\Procomm Plus\Aspect") & "\"
    Public ProcommPlusPath2 As String = System.IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles), "Procomm Plus\Aspect") & "\"

    ''' <summary>
    ''' The checks run in order, so DBNull and Nothing return the default before the empty-string
    ''' comparison is reached.
    ''' </summary>
    Public Function Coalesce(ByVal val As Object, Optional ByVal defaultIfDBNull As String = "", Optional ByVal noEmptyString As Boolean = False) As Object

        If val Is DBNull.Value Then Return defaultIfDBNull
        If val Is Nothing Then Return defaultIfDBNull
        If noEmptyString AndAlso val = "" Then Return defaultIfDBNull
        Return val

    End Function

    Public Function IsVersionNewer(userVersion As String, serverVersion As String) As Boolean

        Dim lResult As Integer = 0

        Dim lUserVersion() As String = Split(userVersion, ".")
        Dim lServerVersion() As String = Split(serverVersion, ".")

        ' Only the parts both versions share are compared, numerically through Val, so "1.10"
        ' beats "1.9"; the first part that differs decides the result.
        For lCounter = 0 To Math.Min(UBound(lUserVersion), UBound(lServerVersion))

            If Val(lUserVersion(lCounter)) > Val(lServerVersion(lCounter)) Then
                lResult = 1
            ElseIf Val(lUserVersion(lCounter)) < Val(lServerVersion(lCounter)) Then
                lResult = -1
            End If

            If lResult <> 0 Then Exit For

        Next

        'if the shared parts are equal, a server version with more seperators is higher when its last part is not 0
        If lResult = 0 And UBound(lServerVersion) > UBound(lUserVersion) And lServerVersion(UBound(lServerVersion)) <> 0 Then lResult = -1

        ' True means the server version is higher; for example, user "1.2" against server "1.2.3"
        ' gives -1 through the extra-part rule.
        If lResult = -1 Then Return True

        Return False
    End Function

End Module
