Imports System.Configuration
Imports System.Data.Common
Imports System.Data.OleDb
Imports MySqlConnector
Namespace 恒源好用发货单打印软件
''' <summary>
''' Reads and writes the database that AppConfig names: ACCESS through OLE DB, else MariaDB.
''' </summary>
Public NotInheritable Class DatabaseHelper

    Public Shared Function GetConnectionString() As String
        If (AppConfig.DatabaseType = "ACCESS") Then
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source=" & AppConfig.DatabasePath & ";Jet OLEDB:Database Password=" & AppConfig.DatabasePassword
        End If
        Return ConfigurationManager.ConnectionStrings("MariaDB").ConnectionString
    End Function

    Public Shared Function GetDataTable(ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Using adapter As DbDataAdapter = CreateAdapter(sql)
            adapter.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Writes the table's changes back to the rows that sql selects.
    ''' </summary>
    Public Shared Sub UpdateDataTable(ByVal sql As String, ByVal dt As DataTable)
        Using adapter As DbDataAdapter = CreateAdapter(sql)
            Dim builder As DbCommandBuilder
            If TypeOf adapter Is OleDbDataAdapter Then
                builder = New OleDbCommandBuilder(CType(adapter, OleDbDataAdapter))
            Else
                builder = New MySqlCommandBuilder(CType(adapter, MySqlDataAdapter))
            End If
            adapter.Update(dt)
        End Using
    End Sub

    Private Shared Function CreateAdapter(ByVal sql As String) As DbDataAdapter
        If (AppConfig.DatabaseType = "ACCESS") Then
            Return New OleDbDataAdapter(sql, GetConnectionString())
        End If
        Return New MySqlDataAdapter(sql, GetConnectionString())
    End Function

End Class
End Namespace
