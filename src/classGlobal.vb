' Keeps program-wide state in shared fields of one class, so any code can read or change the same
' project details, text values and string table without creating an instance.
Option Explicit On 

Public Class classGlobal
    Public Shared highest As Integer
    Public Shared project_title As String = ""
    Public Shared project_date As String = ""
    Public Shared project_notes As String = ""
    Public Shared instrument As String = ""
    Public Shared observer As String = ""
    Public Shared LMD As String = ""
    Public Shared LMM As String = ""
    Public Shared LMS As String = ""
    Public Shared MRD As String = ""
    Public Shared MRM As String = ""
    Public Shared MRS As String = ""
    Public Shared Has_Changed As Boolean = False
    ''' <summary>
    ''' Visual Basic bounds are upper indices, so this table has 1001 rows (0 to 1000) and 52
    ''' columns (0 to 51).
    ''' </summary>
    Public Shared data(1000, 51) As String
    Public Shared numangles As Integer = 0
    Public Shared totalcount As Integer = 1
End Class
