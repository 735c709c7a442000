' Maintains a table of material names and densities, shown in an editable DevExpress grid. The
' constructor calls Liste, which creates and seeds the alloys table in the MasterName database
' when it is absent, loads it ordered by sira, and pads the grid with blank rows for entry. Saving
' replaces the whole table in one transaction: it deletes every row, then inserts each grid row
' that has a name, with a fresh sequential sira. Liste and the save handler share the Baglan
' connection and close it before opening and again on success or failure.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Islemler.Command
Imports ObredexCommon.Islemler
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data
Imports DevExpress.XtraGrid

Public Class FrmMateryalTanimlari
    ''' <summary>
    ''' When True, a successful save sets DialogResult to OK for a caller that opened the form
    ''' modally.
    ''' </summary>
    Private FormDialog As Boolean
    Private Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Private Msg As New Messages(ApplicationName)
    Public Sub New(_FormDialog As Boolean)
        InitializeComponent()
        FormDialog = _FormDialog
        ' Runs after InitializeComponent so that the grid controls already exist when Liste binds
        ' data to them.
        Liste()
    End Sub

    Public Sub Liste()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            ' The IF NOT EXISTS guard makes the create and the 17-row seed run only on first use.
            ' IDENTITY_INSERT is switched on so the seed rows can carry explicit ids.
            cmd.CommandText = "USE [" & MasterName & "]
IF NOT EXISTS (select top 1 * from sys.tables where name	='alloys') BEGIN
SET ANSI_NULLS ON
SET QUOTED_IDENTIFIER ON
CREATE TABLE [dbo].[alloys](
	[id] [int] IDENTITY(1,1) NOT NULL,
	[alloy] [varchar](40) NULL,
	[density] [numeric](18, 2) NULL,
	[sira] [int] NULL,
 CONSTRAINT [PK_alloys] PRIMARY KEY CLUSTERED 
(
	[id] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON, OPTIMIZE_FOR_SEQUENTIAL_KEY = OFF) ON [PRIMARY]
) ON [PRIMARY]

SET IDENTITY_INSERT [dbo].[alloys] ON 
INSERT [dbo].[alloys] ([id], [alloy], [density], [sira]) VALUES (1, N'Çelik', CAST(7.85 AS Numeric(18, 2)), 1)
INSERT [dbo].[alloys] ([id], [alloy], [density], [sira]) VALUES (2, N'Alüminyum', CAST(2.70 AS Numeric(18, 2)), 11)
INSERT [dbo].[alloys] ([id], [alloy], [density], [sira]) VALUES (3, N'Bakır', CAST(8.90 AS Numeric(18, 2)), 3)
INSERT [dbo].[alloys] ([id], [alloy], [density], [sira]) VALUES (4, N'Bronz', CAST(8.50 AS Numeric(18, 2)), 4)
INSERT [dbo].[alloys] ([id], [alloy], [density], [sira]) VALUES (5, N'Çinko', CAST(7.10 AS Numeric(18, 2)), 12)
INSERT [dbo].[alloys] ([id], [alloy], [density], [sira]) VALUES (6, N'Delrin', CAST(1.40 AS Numeric(18, 2)), 6)
INSERT [dbo].[alloys] ([id], [alloy], [density], [sira]) VALUES (7, N'Teflon', CAST(2.10 AS Numeric(18, 2)), 7)
INSERT [dbo].[alloys] ([id], [alloy], [density], [sira]) VALUES (8, N'Gümüş', CAST(10.50 AS Numeric(18, 2)), 12)
INSERT [dbo].[alloys] ([id], [alloy], [density], [sira]) VALUES (9, N'Kalay', CAST(7.30 AS Numeric(18, 2)), 12)
INSERT [dbo].[alloys] ([id], [alloy], [density], [sira]) VALUES (10, N'Kurşun', CAST(11.30 AS Numeric(18, 2)), 12)
INSERT [dbo].[alloys] ([id], [alloy], [density], [sira]) VALUES (11, N'Nikel', CAST(8.90 AS Numeric(18, 2)), 12)
INSERT [dbo].[alloys] ([id], [alloy], [density], [sira]) VALUES (12, N'Paslanmaz Çelik', CAST(8.00 AS Numeric(18, 2)), 12)
INSERT [dbo].[alloys] ([id], [alloy], [density], [sira]) VALUES (13, N'Pirinç', CAST(8.50 AS Numeric(18, 2)), 2)
INSERT [dbo].[alloys] ([id], [alloy], [density], [sira]) VALUES (14, N'Poliamid', CAST(1.20 AS Numeric(18, 2)), 5)
INSERT [dbo].[alloys] ([id], [alloy], [density], [sira]) VALUES (15, N'Polietilen', CAST(0.90 AS Numeric(18, 2)), 10)
INSERT [dbo].[alloys] ([id], [alloy], [density], [sira]) VALUES (16, N'Kestamid', CAST(1.15 AS Numeric(18, 2)), 8)
INSERT [dbo].[alloys] ([id], [alloy], [density], [sira]) VALUES (17, N'Fiber', CAST(1.39 AS Numeric(18, 2)), 9)
SET IDENTITY_INSERT [dbo].[alloys] OFF
END"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "select * FROM " & MasterName & "..alloys ORDER BY sira"
            Dim da As New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            ' The adapter has already filled dt, and the grid binds to that in-memory table, so
            ' the connection can be closed here.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            GridControl1.DataSource = dt
            ' Appends 51 blank rows for typing new materials. Save skips any row whose name is
            ' blank, so unused rows are never written.
            For i = 0 To 50
                GridView1.AddNewRow()
            Next
            ' Moves focus back to the first data row, away from the last blank row added.
            GridView1.FocusedRowHandle = 0
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Any answer other than OK returns before the table is touched.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan
            Dim Tr As SqlTransaction = Baglan.BeginTransaction()
            Cmd.Transaction = Tr

            Dim sira As Integer = 1

            ' The delete and all inserts share transaction Tr. An exception jumps to the catch
            ' before Commit, and closing the connection there discards the uncommitted work.
            Cmd.CommandText = "delete from " & MasterName & "..alloys"
            Cmd.ExecuteNonQuery()

            For i = 0 To GridView1.DataRowCount - 1
                Dim alloy As String = GridView1.GetRowCellValue(i, "alloy").ToString.Trim
                ' A blank density is stored as 0. Text that CDec cannot convert throws and ends
                ' the save in the catch.
                Dim density As Decimal = If(GridView1.GetRowCellValue(i, "density").ToString.Trim = "", 0, CDec(GridView1.GetRowCellValue(i, "density").ToString.Trim))

                ' sira counts only the rows that are saved, so the grid order becomes the stored
                ' order with no gaps. For example, rows "Çelik", blank, "Pirinç" are saved with
                ' sira 1 and 2.
                If alloy <> "" Then
                    Cmd.CommandText = $"INSERT INTO {MasterName}..alloys(alloy,density,sira)
VALUES(@alloy,@density,@sira)"
                    ' The command is reused on every pass, so without this the parameter names
                    ' would be added again.
                    Cmd.Parameters.Clear()
                    Cmd.Parameters.AddWithValue("@alloy", alloy)
                    Cmd.Parameters.AddWithValue("@density", density)
                    Cmd.Parameters.AddWithValue("@sira", sira)
                    Cmd.ExecuteNonQuery()
                    sira += 1
                End If
            Next

            Tr.Commit()
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Mesaj(Msg.Saved, False)
            If FormDialog Then DialogResult = DialogResult.OK
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Sub indicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        Try
            Dim View As GridView = DirectCast(sender, GridView)
            ' Numbers the data rows from 1, so handle 0 shows "1". Negative handles keep their
            ' default indicator.
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString()
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Handles both KeyDown and EditorKeyDown, so Ctrl+Delete and Ctrl+Insert work even while a
    ''' cell is being edited. These changes reach the database only when the form is saved.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown, GridControl1.EditorKeyDown
        Try
            If e.Control And e.KeyCode = Keys.Delete Then
                GridView1.DeleteRow(GridView1.FocusedRowHandle)
            End If
            If e.Control And e.KeyCode = Keys.Insert Then
                GridView1.AddNewRow()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
