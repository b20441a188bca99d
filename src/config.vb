' Holds settings shared across the application as module fields; ClsCommand builds its connection
' from Strcon.
Imports System.Windows.Forms
Module config
    ''' <summary>
    ''' The database file is expected in the executable's folder.
    ''' </summary>
    Private dbname1 As String = Application.StartupPath & "\BCTDatabase.mdb"
    ''' <summary>
    ''' Combines the provider, the file path and the database password into one ACE OLE DB
    ''' connection string.
    ''' </summary>
    Public Strcon As String = "Provider=Microsoft.ACE.OLEDB.12.0;data source=" & dbname1 & ";jet OLEDB:Database Password=YOUR_DB_PASSWORD"
    Public braidNo As String = "10", counterNo As String = "01"
    Public username As String = "", FullUserName As String = "สมศรี"
    Public CompanyName_invice As String = "ศูนย์ตัวอย่าง จำกัด" & vbCrLf & "99 ถนนตัวอย่าง แขวงตัวอย่าง เขตตัวอย่าง"
    Public pemittioncontrol As String = ""
    Public tableType As String = "Student"
    Public SetOnterm As String = "2/2556"
    Public myterm As String = ""
    Public RoomNo As String = ""
    Public Sman1 As String = ""
    Public Sman2 As String = ""
    Public Sman3 As String = ""
    Public SaveFullname As String = ""
    Public SaveDepId As String = ""
    Public SaveDepartmentName As String = ""
    Public SaveIsadmin As Boolean = False
    Public ShowFullname As Boolean = True
End Module
