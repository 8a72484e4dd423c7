Imports System.Reflection

Public Class UpdaterTests

    ''' <summary>
    ''' Looks up the Utilities type by name in the updater's assembly and invokes its public shared
    ''' IsVersionNewer. A missing type or method gives a NullReferenceException.
    ''' </summary>
    Private Shared Function IsVersionNewer(ByVal userVersion As String, ByVal serverVersion As String) As Boolean
        Dim utilities = GetType(AlvoRoAutomaticUpdater.Updater).Assembly.GetType("AlvoRoAutomaticUpdater.Utilities")
        Return CBool(utilities.GetMethod("IsVersionNewer").Invoke(Nothing, {userVersion, serverVersion}))
    End Function

    <Theory>
    <InlineData("1.2.9", "1.2.10", True)>
    <InlineData("1.2.10", "1.2.9", False)>
    <InlineData("1.2.3", "1.2.3", False)>
    <InlineData("1.2.3", "1.2.3.1", True)>
    <InlineData("1.2.3", "1.2.3.0", False)>
    <InlineData("1.2.3.1", "1.2.3", False)>
    <InlineData("1.3", "1.2.1", False)>
    Public Sub IsVersionNewerComparesThePartsAsNumbers(ByVal userVersion As String, ByVal serverVersion As String, ByVal newer As Boolean)
        Assert.Equal(newer, IsVersionNewer(userVersion, serverVersion))
    End Sub

End Class
