Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports ObredexCommon

Namespace ObredexForms
    ''' <summary>
    ''' The pick-list all the module lists share: a search box (txtAra) over a grid of one table.
    ''' A double-click or Enter on a row hands the row to Sec, which appends to the list's Result,
    ''' and ends the dialog with OK. The derived list names its table, fields and columns.
    ''' </summary>
    Public MustInherit Class FrmListe

        Protected Msg As New Obredex.Editors.Messages
        ''' <summary>True when the table is in the master database; otherwise it is in the company database.</summary>
        Protected Ana As Boolean = False
        Protected Tablo As String = ""
        Protected Alanlar As String = "*"
        ''' <summary>The text expression the search box is matched against (code and name joined).</summary>
        Protected AraIfade As String = ""
        Protected Sira As String = ""
        ''' <summary>A further condition the derived list adds, with its own parameters set in Hazirla.</summary>
        Protected Sart As String = ""

        Protected Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>Adds the picked row to the derived form's Result.</summary>
        Protected MustOverride Sub Sec(dr As DataRow)

        ''' <summary>Adds a visible grid column in the order of the calls.</summary>
        Protected Sub Kolon(alan As String, baslik As String, Optional genislik As Integer = 150)
            Dim c As New DevExpress.XtraGrid.Columns.GridColumn
            c.FieldName = alan
            c.Caption = baslik
            c.Name = "col" & alan
            c.Width = genislik
            GridView1.Columns.Add(c)
            c.Visible = True
            c.VisibleIndex = GridView1.Columns.Count - 1
        End Sub

        ''' <summary>
        ''' Sets the command text and parameters of the list. The search text is a parameter; a typed
        ''' * becomes the % wildcard, and empty text matches every row.
        ''' </summary>
        Protected Overridable Sub Hazirla(cmd As SqlCommand)
            Dim db As String = If(Ana, Islemler.MasterName, Islemler.SirketName)
            cmd.CommandText = "SELECT " & Alanlar & " FROM " & db & ".." & Tablo & " WITH(NOLOCK) WHERE " &
                              AraIfade & " LIKE '%' + @Ara + '%'" & If(Sart = "", "", " AND " & Sart) & If(Sira = "", "", " ORDER BY " & Sira)
            cmd.Parameters.AddWithValue("@Ara", txtAra.Text.Trim.Replace("*", "%"))
        End Sub

        Sub List()
            Try
                Using Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
                    Baglan.Open()
                    Dim cmd As New SqlCommand With {.Connection = Baglan}
                    Hazirla(cmd)
                    Dim Tablo As New DataTable
                    Dim da As New SqlDataAdapter(cmd)
                    da.Fill(Tablo)
                    GridControl1.DataSource = Tablo
                End Using
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub FrmListe_Load(sender As Object, e As EventArgs) Handles Me.Load
            Try
                List()
                GridControl1.Focus()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
            Try
                ' A negative handle means no data row is focused, as in an empty list.
                If GridView1.FocusedRowHandle < 0 Then Exit Sub
                Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                If dr Is Nothing Then Exit Sub
                Sec(dr)
                DialogResult = DialogResult.OK
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>Up on the first row goes to the last, Down on the last to the first; other keys go to the search box.</summary>
        Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
            Try
                If e.KeyCode = Keys.Enter Then
                    GridControl1_DoubleClick(sender, e)
                ElseIf e.KeyCode = Keys.Escape Then
                    Close()
                ElseIf e.KeyCode = Keys.Up Then
                    If GridView1.FocusedRowHandle = 0 Then GridView1.FocusedRowHandle = GridView1.DataRowCount - 1 : e.Handled = True
                ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Then
                    If GridView1.FocusedRowHandle = GridView1.DataRowCount - 1 Then GridView1.FocusedRowHandle = 0 : e.Handled = True
                ElseIf e.KeyCode = Keys.Prior Then
                    If GridView1.FocusedRowHandle = 0 Then txtAra.Focus()
                Else
                    txtAra.Focus()
                End If
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
            Try
                txtAra.Properties.Buttons(0).Kind = If(txtAra.Text.Trim = "", ButtonPredefines.Combo, ButtonPredefines.Delete)
                List()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub txtAra_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtAra.ButtonClick
            Try
                ' Clearing the text raises TextChanged, which lists every row again.
                If txtAra.Text <> "" Then txtAra.Text = ""
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
            Try
                If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Then
                    GridControl1.Focus()
                ElseIf e.KeyCode = Keys.Enter Then
                    ' Enter in the search box picks the row when the search left exactly one.
                    If GridView1.DataRowCount = 1 Then GridView1.FocusedRowHandle = 0 : GridControl1_DoubleClick(sender, e) Else GridControl1.Focus()
                ElseIf e.KeyCode = Keys.Escape Then
                    Close()
                End If
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub
    End Class
End Namespace
