Imports System.Data.SqlClient

Namespace ObredexCommon.Obredex.Data
    ''' <summary>Runs the library's own statements on a caller's connection and transaction.</summary>
    Friend Module Komut
        ''' <summary>A new command on the connection and transaction of cmd.</summary>
        Function Yeni(cmd As SqlCommand, sql As String) As SqlCommand
            Dim k As New SqlCommand(sql, cmd.Connection)
            k.Transaction = cmd.Transaction
            Return k
        End Function

        ''' <summary>Runs work on cmd's connection, opening it first and closing it after when it was closed.</summary>
        Function Calistir(Of T)(cmd As SqlCommand, work As Func(Of T)) As T
            Dim acildi As Boolean = False
            If cmd.Connection.State = ConnectionState.Closed Then cmd.Connection.Open() : acildi = True
            Try
                Return work()
            Finally
                If acildi Then cmd.Connection.Close()
            End Try
        End Function
    End Module

    ''' <summary>Fills tables and grids from a command.</summary>
    Partial Public Class DataFill
        ''' <summary>Runs cmd (its text and parameters) and returns the rows.</summary>
        Public Shared Function Datatable(cmd As SqlCommand) As DataTable
            Dim dt As New DataTable
            Using da As New SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
            Return dt
        End Function
    End Class
End Namespace
