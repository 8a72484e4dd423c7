' Holds folder paths shared across the application, under Program Files and common application
' data.
Imports System.IO
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.FileIO.FileSystem

Module Utilities
    ''' <summary>
    ''' The trailing backslash lets callers append a file name by plain concatenation.
    ''' </summary>
    Public PFPath As String = IO.Path.Combine(System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles), "Garvidor\DRASARIO Parts Locator") & "\"
    Public PDPath As String = IO.Path.Combine(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Garvidor\DRASARIO Parts Locator") & "\"


End Module
