Imports System.Data.SqlClient

Namespace ObredexCommon.Obredex.Data.PrileZo.Models
    ''' <summary>One TSABITLER row.</summary>
    Public Class ModelParameters
        Public Property SABITMODUL As Integer
        Public Property SABITKONU As Integer
        ''' <summary>
        ''' SABITSTR starts as "" and Create also maps Nothing to "", so a row never reaches the
        ''' database with a NULL text.
        ''' </summary>
        Public Property SABITSTR As String = ""
    End Class
End Namespace

Namespace ObredexCommon.Obredex.Data.PrileZo.Manage
    ''' <summary>Writes TSABITLER rows of the company on the caller's command.</summary>
    Public Class ManageParameters
        ''' <summary>
        ''' The command is borrowed, not owned: its connection and transaction belong to the caller.
        ''' Each write builds its own command on them through Yeni, so the caller's text and
        ''' parameters stay untouched.
        ''' </summary>
        Private ReadOnly Cmd As SqlCommand

        Public Sub New(cmd As SqlCommand)
            Me.Cmd = cmd
        End Sub

        ''' <summary>Inserts every row as a setting shared by all users (SABITKULKOD = '').</summary>
        Public Sub Create(rows As List(Of Models.ModelParameters))
            ' Calistir opens the connection only if it is closed and closes it again after the
            ' loop, so all rows go through one open connection. A connection already open, for
            ' example inside the caller's transaction, stays open. The lambda returns 0 only
            ' because Calistir needs a Func(Of T).
            Calistir(Cmd, Function()
                              ' The table is addressed as company database, two dots, table, so it
                              ' lands in the default schema of the database named by
                              ' Islemler.SirketName. The values go in as parameters, and
                              ' SABITKULKOD is fixed to '' for every row.
                              Dim k = Yeni(Cmd, "INSERT INTO " & Islemler.SirketName & "..TSABITLER (SABITMODUL,SABITKONU,SABITSTR,SABITKULKOD) VALUES (@MODUL,@KONU,@STR,'')")
                              For Each r In rows
                                  ' One command serves all rows, so the parameters are cleared
                                  ' each time; without this, the second row would add a second
                                  ' @MODUL next to the first.
                                  k.Parameters.Clear()
                                  k.Parameters.AddWithValue("@MODUL", r.SABITMODUL)
                                  k.Parameters.AddWithValue("@KONU", r.SABITKONU)
                                  k.Parameters.AddWithValue("@STR", If(r.SABITSTR, ""))
                                  ' An exception on any row ends the loop; rows inserted before it
                                  ' remain unless the caller rolls back its transaction.
                                  k.ExecuteNonQuery()
                              Next
                              Return 0
                          End Function)
        End Sub
    End Class
End Namespace

Namespace ObredexCommon.Obredex.Data.TTech.Models
    ''' <summary>One TPATH row.</summary>
    Public Class ModelPath
        Public Property PATHMODUL As Integer
        Public Property PATH As String = ""
        Public Property PATHKONU As Integer
    End Class
End Namespace

Namespace ObredexCommon.Obredex.Data.TTech.Manage
    ''' <summary>Rewrites the TPATH rows of the current company on the caller's command and transaction.</summary>
    Public Class ManagePath
        Private ReadOnly Cmd As SqlCommand

        Public Sub New(cmd As SqlCommand)
            Me.Cmd = cmd
        End Sub

        ''' <summary>Deletes every TPATH row.</summary>
        Public Sub Delete()
            ' There is no WHERE clause, so every row of the table goes. Calling Delete and then
            ' Create on the same transaction lets a failed insert be rolled back together with the
            ' delete. The count Calistir returns is discarded.
            Calistir(Cmd, Function() Yeni(Cmd, "DELETE FROM " & Islemler.SirketName & "..TPATH").ExecuteNonQuery())
        End Sub

        ''' <summary>Inserts every row, empty paths included.</summary>
        Public Sub Create(rows As List(Of Models.ModelPath))
            Calistir(Cmd, Function()
                              Dim k = Yeni(Cmd, "INSERT INTO " & Islemler.SirketName & "..TPATH (PATHMODUL,PATH,PATHKONU) VALUES (@MODUL,@PATH,@KONU)")
                              For Each r In rows
                                  k.Parameters.Clear()
                                  k.Parameters.AddWithValue("@MODUL", r.PATHMODUL)
                                  ' A Nothing path is stored as an empty string, not as NULL.
                                  k.Parameters.AddWithValue("@PATH", If(r.PATH, ""))
                                  k.Parameters.AddWithValue("@KONU", r.PATHKONU)
                                  k.ExecuteNonQuery()
                              Next
                              Return 0
                          End Function)
        End Sub
    End Class
End Namespace
