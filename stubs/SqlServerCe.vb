' Stand-in for System.Data.SqlServerCe (SQL Server Compact, whose engine is native Windows code):
' a small replacement with the members that PCI calls, handing the SQL to SQLite through
' Mono.Data.Sqlite. The SQL keeps its @names; a parameter whose Value is Nothing is written as NULL.
Imports System.Collections.ObjectModel
Imports System.Data
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Friend ReadOnly Conexion As New SqliteConnection

        Public Property ConnectionString As String
            Get
                Return Conexion.ConnectionString
            End Get
            Set(ByVal value As String)
                Conexion.ConnectionString = value
            End Set
        End Property

        Public Sub Open()
            Conexion.Open()
        End Sub

        Public Sub Close()
            Conexion.Close()
        End Sub

        Public Function CreateCommand() As SqlCeCommand
            Return New SqlCeCommand With {.Connection = Me}
        End Function
    End Class

    Public Class SqlCeParameter
        Friend ReadOnly ParameterName As String
        Friend ReadOnly Tipo As DbType?
        Public Property Value As Object

        Public Sub New(ByVal name As String, ByVal type As SqlDbType)
            ParameterName = name
            Tipo = New SqlClient.SqlParameter With {.SqlDbType = type}.DbType
        End Sub

        Friend Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub
    End Class

    Public Class SqlCeParameterCollection
        Inherits KeyedCollection(Of String, SqlCeParameter)

        Protected Overrides Function GetKeyForItem(ByVal item As SqlCeParameter) As String
            Return item.ParameterName
        End Function

        Public Overloads Function Add(ByVal name As String, ByVal type As SqlDbType) As SqlCeParameter
            Dim p As New SqlCeParameter(name, type)
            Add(p)
            Return p
        End Function

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As SqlCeParameter
            Dim p As New SqlCeParameter(name, value)
            Add(p)
            Return p
        End Function
    End Class

    Public Class SqlCeCommand
        Private ReadOnly comando As New SqliteCommand
        Private conexionCe As SqlCeConnection
        Public ReadOnly Parameters As New SqlCeParameterCollection

        Public Property Connection As SqlCeConnection
            Get
                Return conexionCe
            End Get
            Set(ByVal value As SqlCeConnection)
                conexionCe = value
                ' Setting Connection to Nothing throws a NullReferenceException in this stub,
                ' because the connection's Conexion is read at once, unlike the real SqlCeCommand,
                ' which accepts Nothing.
                comando.Connection = value.Conexion
            End Set
        End Property

        Public Property CommandText As String
            Get
                Return comando.CommandText
            End Get
            Set(ByVal value As String)
                comando.CommandText = value
            End Set
        End Property

        Public Sub Prepare()
            comando.Prepare()
        End Sub

        ''' <summary>Hands the parameters, with their values as they are now, to the SQLite command.</summary>
        Friend Function Preparado() As SqliteCommand
            comando.Parameters.Clear()
            For Each p As SqlCeParameter In Parameters
                Dim sp As New SqliteParameter(p.ParameterName, If(p.Value, DBNull.Value))
                If p.Tipo.HasValue Then sp.DbType = p.Tipo.Value
                comando.Parameters.Add(sp)
            Next
            Return comando
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Preparado().ExecuteNonQuery()
        End Function
    End Class

    ''' <summary>Fill opens a closed connection and closes it again, as ADO.NET adapters do.</summary>
    Public Class SqlCeDataAdapter
        Public Property SelectCommand As SqlCeCommand

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return New SqliteDataAdapter(SelectCommand.Preparado()).Fill(dataSet)
        End Function
    End Class

End Namespace
