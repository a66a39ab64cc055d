Option Strict Off
Option Explicit On
Imports Mono.Data.Sqlite

''' <summary>
''' Municipalities and their seismic classification, shown and searched by frmCercaComune.
''' </summary>
Friend Class ComuniDataSet
    Inherits System.Data.DataSet

    ''' <summary>
    ''' The table is built in code, and its column names, spaces included, match the names the query
    ''' returns, so the adapter's Fill puts each result column into the column of the same name.
    ''' </summary>
    Public ReadOnly Comuni As New DataTable("Comuni")

    Public Sub New()
        Comuni.Columns.Add("Codice", GetType(String))
        Comuni.Columns.Add("Denominazione", GetType(String))
        Comuni.Columns.Add("Categoria prima", GetType(String))
        Comuni.Columns.Add("Categoria dopo", GetType(String))
        Comuni.Columns.Add("Zona", GetType(Integer))
        Tables.Add(Comuni)
    End Sub
End Class

Namespace ComuniDataSetTableAdapters

    ''' <summary>
    ''' Reads the Comuni table of comuni.db, the SQLite database beside the program.
    ''' </summary>
    Friend Class ComuniTableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' When True, the default, every load empties the table first; set to False, a second Fill
        ''' or search appends its rows to those already there.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True

        ''' <summary>
        ''' Column names that contain spaces are double-quoted, as SQLite requires for such
        ''' identifiers.
        ''' </summary>
        Private Const Elenco As String = "SELECT Codice, Denominazione, ""Categoria prima"", ""Categoria dopo"", Zona FROM Comuni"

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Carica(dataTable, Elenco, Nothing)
        End Function

        Public Function TrovaComune(ByVal dataTable As DataTable, ByVal pattern As String) As Integer
            ' The pattern is bound as a parameter rather than joined into the SQL text, so any %
            ' or _ wildcards must already be part of the text the caller passes.
            Return Carica(dataTable, Elenco & " WHERE Denominazione LIKE @pattern", pattern)
        End Function

        ''' <summary>
        ''' Opens a new connection on each call and returns the number of rows Fill added; a Nothing
        ''' pattern means the query has no parameter to bind.
        ''' </summary>
        Private Function Carica(ByVal dataTable As DataTable, ByVal sql As String, ByVal pattern As String) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Using conn As New SqliteConnection("Data Source=" & IO.Path.Combine(My.Application.Info.DirectoryPath, "comuni.db"))
                Using cmd As New SqliteCommand(sql, conn)
                    If pattern IsNot Nothing Then cmd.Parameters.AddWithValue("@pattern", pattern)
                    Using adapter As New SqliteDataAdapter(cmd)
                        Return adapter.Fill(dataTable)
                    End Using
                End Using
            End Using
        End Function
    End Class
End Namespace
