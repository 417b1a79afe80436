'===============================================================================
'   Replacement for the maker's ZenvaVex library (Database.conSQLite), which can't be had.
'   Runs an SQL statement over an SQLite file through Mono.Data.Sqlite.
'===============================================================================
Imports Mono.Data.Sqlite

Namespace Database
    Public Class conSQLite
        Private ReadOnly mstrConnection As String

        ' blnReadOnly: 読み取り専用で開く（ビューワはファイルを変更しない）
        Public Sub New(ByVal strDataBaseFile As String, ByVal blnReadOnly As Boolean)
            Dim c_objBuilder As New SqliteConnectionStringBuilder
            c_objBuilder.DataSource = strDataBaseFile
            c_objBuilder.ReadOnly = blnReadOnly
            mstrConnection = c_objBuilder.ConnectionString
        End Sub

        ' SQL ステートメントの結果を DataTable で返す
        Public Function gfnc_getDataTable(ByVal strSQL As String) As DataTable
            Dim c_objTable As New DataTable
            Using c_objConnection As New SqliteConnection(mstrConnection)
                Using c_objAdapter As New SqliteDataAdapter(strSQL, c_objConnection)
                    c_objAdapter.Fill(c_objTable)
                End Using
            End Using
            Return c_objTable
        End Function
    End Class
End Namespace
