Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' The program's three OLE DB connections: ConnObj to the gem database (table allstone), ConnObjr
''' to the report database (table customerusb) and ConnObjo to the report file the user opened,
''' whose path is Opfiles. Each Connect opens its connection afresh.
''' </summary>
Module ModuleConnect
    Public Opfilesgemstone As String = Path.Combine(Application.StartupPath, "gemstone.mdb")
    Public Opfilescustomer As String = Path.Combine(Application.StartupPath, "customer.mdb")
    Public Opfiles As String = Opfilescustomer

    Public ConnObj As OleDbConnection
    Public ConnObjr As OleDbConnection
    Public ConnObjo As OleDbConnection

    Public Sub Connect()
        ConnObj = OpenFile(ConnObj, Opfilesgemstone)
    End Sub

    Public Sub Connectr()
        ConnObjr = OpenFile(ConnObjr, Opfilescustomer)
    End Sub

    Public Sub ConnectO()
        ConnObjo = OpenFile(ConnObjo, Opfiles)
    End Sub

    ''' <summary>
    ''' An Access database through ACE, or a workbook (.xls, .xlsx) through ACE's Excel driver with
    ''' its first row as the column names. The previous connection is closed first, so each call
    ''' reads the file as it is now.
    ''' </summary>
    Private Function OpenFile(ByVal conn As OleDbConnection, ByVal fileName As String) As OleDbConnection
        Dim connectionString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & fileName
        If Path.GetExtension(fileName).ToLower().StartsWith(".xls") Then
            connectionString &= ";Extended Properties='Excel 12.0;HDR=Yes'"
        End If
        If conn IsNot Nothing Then conn.Close()
        conn = New OleDbConnection(connectionString)
        conn.Open()
        Return conn
    End Function
End Module
