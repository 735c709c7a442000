Imports System.Reflection
Imports System.Threading
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>
''' The screen side of the tests: one STA thread runs a WinForms message loop for the whole run (Mono wants one UI
''' thread); tests run actions on it, open screens, type, press keys and buttons, and answer the modal dialogs.
''' </summary>
Public Module Ekran
    Private ReadOnly Kilit As New Object
    Private _kontrol As Control
    Private _thread As Thread
    ''' <summary>Errors thrown by actions started with Baslat (they run inside a modal loop, nobody waits on them).</summary>
    Private ReadOnly BaslatHatalari As New List(Of Exception)

    ''' <summary>The control on the UI thread used to marshal calls.</summary>
    Private ReadOnly Property Kontrol As Control
        Get
            SyncLock Kilit
                If _kontrol Is Nothing Then
                    Dim hazir As New ManualResetEventSlim(False)
                    _thread = New Thread(
                        Sub()
                            Application.EnableVisualStyles()
                            ' An error inside an event (a WndProc) would otherwise open Mono's modal error dialog and stall the run:
                            ' it is kept and thrown to the test by the next Bekle.
                            Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
                            ' (Messages still queued for a form a test has disposed throw ObjectDisposedException: not the job's.)
                            AddHandler Application.ThreadException, Sub(s, e)
                                                                        If TypeOf e.Exception Is ObjectDisposedException Then Return
                                                                        SyncLock BaslatHatalari
                                                                            BaslatHatalari.Add(e.Exception)
                                                                        End SyncLock
                                                                    End Sub
                            Dim c As New Control
                            c.CreateControl()
                            Dim h = c.Handle
                            _kontrol = c
                            hazir.Set()
                            Application.Run()
                        End Sub)
                    _thread.SetApartmentState(ApartmentState.STA)
                    _thread.IsBackground = True
                    _thread.Name = "UI"
                    _thread.Start()
                    hazir.Wait()
                End If
                Return _kontrol
            End SyncLock
        End Get
    End Property

    ''' <summary>Runs the action on the UI thread and waits; its exception is thrown here.</summary>
    Public Sub Calistir(eylem As Action)
        Al(Of Object)(Function()
                          eylem()
                          Return Nothing
                      End Function)
    End Sub

    ''' <summary>Runs the function on the UI thread and returns its value.</summary>
    Public Function Al(Of T)(islev As Func(Of T)) As T
        Dim sonuc As T, hata As Exception = Nothing
        Dim is_ As MethodInvoker = Sub()
                                       Try
                                           sonuc = islev()
                                       Catch ex As Exception
                                           hata = ex
                                       End Try
                                   End Sub
        If Not Kontrol.InvokeRequired Then
            is_()
        ElseIf Not Kontrol.BeginInvoke(is_).AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(60)) Then
            ' the UI thread is held, most likely by a dialog opened inside a waited action (use Yap for user actions)
            Throw New TimeoutException("UI thread did not answer in 60 s; open dialogs: " &
                String.Join(", ", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.GetType().Name)))
        End If
        If hata IsNot Nothing Then Throw New Exception("UI: " & hata.Message, hata)
        Return sonuc
    End Function

    ''' <summary>Starts the action on the UI thread without waiting (it may open a modal dialog).</summary>
    Public Sub Baslat(eylem As Action)
        Interlocked.Increment(Suren)
        Kontrol.BeginInvoke(New MethodInvoker(
            Sub()
                Try
                    eylem()
                Catch ex As Exception
                    SyncLock BaslatHatalari
                        BaslatHatalari.Add(ex)
                    End SyncLock
                Finally
                    Interlocked.Decrement(Suren)
                End Try
            End Sub))
    End Sub

    ' Actions started with Baslat and not yet returned: each one still running waits in the modal loop of a dialog.
    Private Suren As Integer

    ''' <summary>Lets the UI thread finish the queued work (events, BeginInvokes) and throws what Baslat caught.</summary>
    Public Sub Bekle()
        ' Idle when every started action still running is held by a dialog of its own that is open.
        Dim son = DateTime.Now.AddSeconds(10)
        Do
            Dim modal = Al(Function()
                               Application.DoEvents()
                               Return Application.OpenForms.Cast(Of Form)().Count(Function(x) x.Modal AndAlso x.Visible AndAlso Not x.IsDisposed)
                           End Function)
            If Volatile.Read(Suren) <= modal OrElse DateTime.Now > son Then Exit Do
            Thread.Sleep(20)
        Loop
        SyncLock BaslatHatalari
            If BaslatHatalari.Count > 0 Then
                Dim ex = BaslatHatalari(0)
                BaslatHatalari.Clear()
                Throw New Exception("UI: " & ex.Message, ex)
            End If
        End SyncLock
    End Sub

    ''' <summary>The forms shown now (OpenForms, which under Mono holds the MessageBox form too).</summary>
    Public Function AcikFormlar() As List(Of Form)
        Return Al(Function() Application.OpenForms.Cast(Of Form)().Where(Function(f) Not f.IsDisposed AndAlso f.Visible).ToList())
    End Function

    ''' <summary>Waits for a modal form (a MessageBox or a ShowDialog) other than those given; Nothing after the time.</summary>
    Public Function ModalBekle(Optional saniye As Double = 10, Optional haric As IEnumerable(Of Form) = Nothing) As Form
        Return FormBekle(Function(x) x.Modal AndAlso (haric Is Nothing OrElse Not haric.Contains(x)), saniye)
    End Function

    ''' <summary>Waits for an open message box (Mono's MessageBox form); Nothing after the time.</summary>
    Public Function MesajBekle(Optional saniye As Double = 10) As Form
        Return FormBekle(Function(x) MesajKutusu(x), saniye)
    End Function

    ''' <summary>Waits for a form of the given type to be shown; Nothing after the time.</summary>
    Public Function FormBekle(Of T As Form)(Optional saniye As Double = 10) As T
        Return CType(FormBekle(Function(x) TypeOf x Is T, saniye), T)
    End Function

    Private Function FormBekle(kosul As Func(Of Form, Boolean), saniye As Double) As Form
        Dim son = DateTime.Now.AddSeconds(saniye)
        Do
            Dim f = Al(Function() Application.OpenForms.Cast(Of Form)().LastOrDefault(
                Function(x) x.Visible AndAlso Not x.IsDisposed AndAlso kosul(x)))
            If f IsNot Nothing Then Return f
            If DateTime.Now > son Then Return Nothing
            Thread.Sleep(30)
        Loop
    End Function

    Private Function MesajKutusu(f As Form) As Boolean
        Return f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic) IsNot Nothing
    End Function

    ''' <summary>The text of a message box form (Mono paints it from a field), else the labels' text.</summary>
    Public Function MesajMetni(f As Form) As String
        Return Al(Function()
                      Dim alan = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                      If alan IsNot Nothing Then Return CStr(alan.GetValue(f))
                      Return String.Join(vbLf, TumKontroller(f).OfType(Of Label)().Select(Function(l) l.Text))
                  End Function)
    End Function

    ''' <summary>
    ''' Waits for the next message box, presses its button (by caption, as "OK"/"Tamam", "Yes"/"Evet", "No"/"Hayır",
    ''' "Cancel"/"İptal") and returns the message text. Fails when no dialog comes.
    ''' </summary>
    Public Function Cevapla(dugme As String, Optional saniye As Double = 10) As String
        Dim f = MesajBekle(saniye)
        If f Is Nothing Then
            Bekle() ' an error of the started action explains the missing message best
            Throw New Exception("Beklenen ileti kutusu açılmadı (" & dugme & ")")
        End If
        Dim metin = MesajMetni(f)
        Try
            DugmeyeBas(f, dugme)
        Catch ex As Exception
            Throw New Exception(ex.Message & ": """ & metin & """", ex)
        End Try
        Bekle()
        Return metin
    End Function

    ''' <summary>Presses the button of a form found by its caption or its DialogResult name.</summary>
    Public Sub DugmeyeBas(f As Form, dugme As String)
        Dim esler = Esanlamlar(dugme)
        Calistir(Sub()
                     ' by caption first: Mono's MessageBox buttons carry odd DialogResults (its "No" has Cancel)
                     Dim dugmeler = TumKontroller(f).OfType(Of Button)().Where(Function(b) b.Visible).ToList()
                     Dim d = If(dugmeler.FirstOrDefault(Function(b) esler.Contains(b.Text.Replace("&", "").Trim().ToUpperInvariant())),
                                dugmeler.FirstOrDefault(Function(b) esler.Contains(b.DialogResult.ToString().ToUpperInvariant())))
                     If d Is Nothing Then
                         Throw New Exception("Düğme yok: " & dugme & " (" &
                             String.Join(", ", TumKontroller(f).OfType(Of Button)().Select(Function(b) b.Text)) & ")")
                     End If
                     d.PerformClick()
                 End Sub)
    End Sub

    Private Function Esanlamlar(dugme As String) As String()
        Dim u = dugme.ToUpperInvariant()
        For Each grup In {({"OK", "TAMAM"}), ({"YES", "EVET"}), ({"NO", "HAYIR", "HAYIR"}), ({"CANCEL", "İPTAL", "IPTAL", "VAZGEÇ"}),
                          ({"ABORT", "DURDUR"}), ({"RETRY", "YENIDEN DENE"}), ({"IGNORE", "YOKSAY"})}
            If grup.Contains(u) Then Return grup
        Next
        Return {u}
    End Function

    ''' <summary>Every control under the given one, depth first.</summary>
    Public Function TumKontroller(kok As Control) As IEnumerable(Of Control)
        Dim liste As New List(Of Control)
        For Each c As Control In kok.Controls
            liste.Add(c)
            liste.AddRange(TumKontroller(c))
        Next
        Return liste
    End Function

    ''' <summary>
    ''' A member of a form by its designer name (Friend WithEvents fields and components such as toolbar items), else a
    ''' control found under it by Name.
    ''' </summary>
    Public Function Bul(sahip As Object, ad As String) As Object
        Return Al(Function()
                      Dim bf = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase
                      Dim t = sahip.GetType()
                      While t IsNot Nothing
                          Dim p = t.GetProperty(ad, bf Or BindingFlags.DeclaredOnly)
                          If p IsNot Nothing AndAlso p.GetIndexParameters().Length = 0 Then Return p.GetValue(sahip)
                          Dim fi = t.GetField(ad, bf Or BindingFlags.DeclaredOnly)
                          If fi Is Nothing Then fi = t.GetField("_" & ad, bf Or BindingFlags.DeclaredOnly)
                          If fi IsNot Nothing Then Return fi.GetValue(sahip)
                          t = t.BaseType
                      End While
                      Dim c = TryCast(sahip, Control)
                      If c IsNot Nothing Then
                          Dim bulunan = c.Controls.Find(ad, True)
                          If bulunan.Length > 0 Then Return bulunan(0)
                      End If
                      Throw New Exception(sahip.GetType().Name & " içinde yok: " & ad)
                  End Function)
    End Function

    ''' <summary>Calls a method of an object (public or not) on the UI thread.</summary>
    Public Function Cagir(nesne As Object, ad As String, ParamArray args() As Object) As Object
        Return Al(Function()
                      Dim bf = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.FlattenHierarchy
                      Dim m = nesne.GetType().GetMethods(bf).FirstOrDefault(Function(x) x.Name = ad AndAlso x.GetParameters().Length = args.Length)
                      If m Is Nothing Then Throw New Exception(nesne.GetType().Name & "." & ad & " yok")
                      Try
                          Return m.Invoke(nesne, args)
                      Catch ex As TargetInvocationException
                          Throw ex.InnerException
                      End Try
                  End Function)
    End Function

    ' Every user action below is started on the UI thread and waited for until it returns or has opened a dialog
    ' (a message box, a pick-list): the test then answers the dialog with Cevapla / DugmeyeBas.

    ''' <summary>Runs a user action on the UI thread and waits till it is done or shows a dialog.</summary>
    Public Sub Yap(eylem As Action)
        Baslat(eylem)
        Bekle()
    End Sub

    ''' <summary>Types into a control as a user would: focuses it and sets its text (TextChanged and the editors' value events follow).</summary>
    Public Sub Yaz(kontrol As Control, metin As String)
        Yap(Sub()
                kontrol.Focus()
                kontrol.Text = metin
            End Sub)
    End Sub

    ''' <summary>Moves the focus off a control to the next one that takes it, as Tab does (Leave and Validating fire).</summary>
    Public Sub Ayril(kontrol As Control)
        Yap(Sub()
                Dim f = kontrol.FindForm()
                Dim c As Control = kontrol
                For i = 1 To 200
                    c = If(f.GetNextControl(c, True), f.GetNextControl(Nothing, True))
                    If c Is Nothing OrElse c Is kontrol Then Exit For
                    If Not kontrol.Contains(c) AndAlso c.CanSelect AndAlso c.CanFocus Then
                        c.Focus()
                        If Not kontrol.ContainsFocus Then Exit For
                    End If
                Next
            End Sub)
    End Sub

    ''' <summary>Presses a key on a control: KeyDown, then KeyPress for Enter and Escape, then KeyUp.</summary>
    Public Sub Tus(kontrol As Control, tuslar As Keys)
        Yap(Sub()
                kontrol.Focus()
                Dim e As New KeyEventArgs(tuslar)
                Korumali(kontrol, "OnKeyDown", e)
                If kontrol.IsDisposed Then Return
                Dim kod = tuslar And Keys.KeyCode
                If Not e.SuppressKeyPress AndAlso (kod = Keys.Enter OrElse kod = Keys.Escape) Then
                    Korumali(kontrol, "OnKeyPress", New KeyPressEventArgs(ChrW(If(kod = Keys.Enter, 13, 27))))
                End If
                If Not kontrol.IsDisposed Then Korumali(kontrol, "OnKeyUp", New KeyEventArgs(tuslar))
            End Sub)
    End Sub

    ''' <summary>Clicks a button, a toolbar item (PerformClick) or any control (Click).</summary>
    Public Sub Tikla(nesne As Object)
        Yap(Sub()
                Dim b = TryCast(nesne, IButtonControl)
                If b IsNot Nothing Then
                    b.PerformClick()
                ElseIf TypeOf nesne Is Control Then
                    Korumali(nesne, "OnClick", EventArgs.Empty)
                Else
                    CallByName(nesne, "PerformClick", CallType.Method)
                End If
            End Sub)
    End Sub

    ''' <summary>
    ''' Clicks with the real mouse (xdotool, on the tests' X display) at a point of a control: the X server hands the click
    ''' to the window under it and Mono's message loop runs it through, as in the program.
    ''' </summary>
    Public Sub FareIleTikla(kontrol As Control, nokta As Point)
        Dim p = Al(Function() kontrol.PointToScreen(nokta))
        Xdotool("mousemove --sync " & p.X & " " & p.Y & " click 1")
    End Sub

    ''' <summary>Types with the real keyboard (xdotool) into the window that has the focus.</summary>
    Public Sub KlavyeIleYaz(metin As String)
        Xdotool("type --delay 30 " & metin)
    End Sub

    ''' <summary>Presses keys with the real keyboard (xdotool key names: "F4", "Down", "Return").</summary>
    Public Sub KlavyeIleBas(tuslar As String)
        Xdotool("key --delay 30 " & tuslar)
    End Sub

    Private Sub Xdotool(args As String)
        Using p = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
        ' the X events reach the UI thread's message loop: let it handle them (an error there is thrown here)
        For i = 1 To 5
            Thread.Sleep(60)
            Bekle()
        Next
    End Sub

    ''' <summary>Double-clicks a control.</summary>
    Public Sub CiftTikla(kontrol As Control)
        Yap(Sub() Korumali(kontrol, "OnDoubleClick", EventArgs.Empty))
    End Sub

    Private Sub Korumali(nesne As Object, ad As String, e As EventArgs)
        Dim m = nesne.GetType().GetMethod(ad, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing)
        Try
            m.Invoke(nesne, {e})
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>Shows a form modeless on the UI thread, as the main window does, and returns it.</summary>
    Public Function Goster(Of T As Form)(yap As Func(Of T)) As T
        Dim f = Al(Function()
                       Dim x = yap()
                       x.Show()
                       Return x
                   End Function)
        Bekle()
        Return f
    End Function

    ''' <summary>Closes a form as its close box does (FormClosing may ask: answer with Cevapla).</summary>
    Public Sub Kapat(f As Form)
        Yap(Sub() f.Close())
    End Sub

    ''' <summary>
    ''' Closes the dialogs still open (innermost first), then disposes every form, shown or hidden, so the next test
    ''' starts clean and no form is left to the finalizer (Mono's form finalization can throw and stop the run).
    ''' </summary>
    Public Sub HepsiniKapat()
        For i = 1 To 20
            Dim m = ModalBekle(0)
            If m Is Nothing Then Exit For
            Calistir(Sub() m.DialogResult = DialogResult.Cancel)
            ' its ShowDialog must have returned (the action that opened it ended) before any form is disposed
            DonmesiniBekle(m)
        Next
        Dim formlar = Al(Function() Application.OpenForms.Cast(Of Form)().ToList())
        SyncLock Olusanlar
            formlar.AddRange(Olusanlar)
            Olusanlar.Clear()
        End SyncLock
        For Each f In formlar.Distinct()
            Baslat(Sub() If Not f.IsDisposed Then f.Dispose())
            Calistir(Sub() Application.DoEvents())
        Next
        ' messages still queued for the disposed forms may throw: let them, before the errors are dropped
        For i = 1 To 3
            Calistir(Sub() Application.DoEvents())
            Thread.Sleep(10)
        Next
        SyncLock BaslatHatalari
            BaslatHatalari.Clear()
        End SyncLock
    End Sub

    ''' <summary>
    ''' Waits (10 s at most) till a dialog told to close is hidden and its ShowDialog has returned: every action started
    ''' with Baslat that is still running is held by another dialog still open.
    ''' </summary>
    Private Sub DonmesiniBekle(m As Form)
        Dim son = DateTime.Now.AddSeconds(10)
        Do
            Dim dondu = Al(Function()
                               Application.DoEvents()
                               Dim modal = Application.OpenForms.Cast(Of Form)().Count(Function(x) x.Modal AndAlso x.Visible AndAlso Not x.IsDisposed)
                               Return (m.IsDisposed OrElse Not m.Visible) AndAlso Volatile.Read(Suren) <= modal
                           End Function)
            If dondu OrElse DateTime.Now > son Then Exit Do
            Thread.Sleep(20)
        Loop
    End Sub

    ' Forms a test created (dialogs it opened): disposed by HepsiniKapat even when closed and hidden.
    Private ReadOnly Olusanlar As New List(Of Form)

    ''' <summary>Notes a form the test created so HepsiniKapat disposes it.</summary>
    Public Function Kaydet(Of T As Form)(f As T) As T
        SyncLock Olusanlar
            Olusanlar.Add(f)
        End SyncLock
        Return f
    End Function

    ' ---- Helpers shared by the screen tests: editors, grid cells, pick-lists, files. ----

    ''' <summary>Types into the named editors of a form in turn: name, text, name, text...</summary>
    Public Sub AlanlaraYaz(f As Form, ParamArray alanDeger() As String)
        For i = 0 To alanDeger.Length - 1 Step 2
            Yaz(CType(Bul(f, alanDeger(i)), Control), alanDeger(i + 1))
        Next
    End Sub

    ''' <summary>The text of a form's named control.</summary>
    Public Function AlanMetni(f As Form, ad As String) As String
        Return Al(Function() CType(Bul(f, ad), Control).Text)
    End Function

    ''' <summary>Cell typing as a user does it: focus the cell, open its editor, type, press Enter (the value is posted).</summary>
    Public Sub HucreYaz(view As GridView, satir As Integer, alan As String, metin As String)
        Calistir(Sub()
                     view.FocusedRowHandle = satir
                     view.FocusedColumn = view.Columns(alan)
                     view.ShowEditor()
                 End Sub)
        Dim ed = Al(Function() view.ActiveEditor)
        Assert.NotNull(ed)
        Yaz(ed, metin)
        Tus(ed, Keys.Enter)
    End Sub

    ''' <summary>Types a value into a grid cell through the cell's editor, as a user does, and leaves the row.</summary>
    Public Sub HucreYazSatirdanCik(view As GridView, satir As Integer, alan As String, deger As String)
        Calistir(Sub()
                     view.FocusedRowHandle = satir
                     view.FocusedColumn = view.Columns(alan)
                     view.ShowEditor()
                 End Sub)
        Yaz(Al(Function() view.ActiveEditor), deger)
        Yap(Sub() view.FocusedRowHandle = If(satir = 0, 1, 0))
    End Sub

    ''' <summary>Presses a button of a cell's editor as the user does: focuses the cell, opens its editor, clicks the button.</summary>
    Public Sub HucreDugmesi(v As GridView, satir As Integer, kolon As GridColumn, Optional dugme As Integer = 0)
        Yap(Sub()
                v.FocusedRowHandle = satir
                v.FocusedColumn = kolon
                v.ShowEditor()
                Dim ed = CType(v.ActiveEditor, DevExpress.XtraEditors.ButtonEdit)
                ed.PerformClick(ed.Properties.Buttons(dugme))
            End Sub)
    End Sub

    ''' <summary>Presses a button of a cell's editor; the column by its field name.</summary>
    Public Sub HucreDugmesi(v As GridView, satir As Integer, alan As String, Optional dugme As Integer = 0)
        HucreDugmesi(v, satir, Al(Function() v.Columns.ColumnByFieldName(alan)), dugme)
    End Sub

    ''' <summary>The first row whose field is empty (the blank rows the screens add for typing).</summary>
    Public Function BosSatir(view As GridView, alan As String) As Integer
        Return Al(Function()
                      For i = 0 To view.DataRowCount - 1
                          If view.GetRowCellValue(i, alan).ToString.Trim = "" Then Return i
                      Next
                      Return -1
                  End Function)
    End Function

    ''' <summary>The row handles of a view whose field has the value.</summary>
    Public Function SatirBul(view As GridView, alan As String, deger As String) As Integer
        Return Al(Function()
                      For i = 0 To view.DataRowCount - 1
                          If view.GetRowCellValue(i, alan).ToString.Trim = deger Then Return i
                      Next
                      Return -1
                  End Function)
    End Function

    ''' <summary>Focuses the row of a form's named view whose field holds the value (fails when the list does not show it).</summary>
    Public Sub SatirOdakla(f As Form, gorunum As String, alan As String, deger As String)
        Dim gv = CType(Bul(f, gorunum), GridView)
        Dim satir = Al(Function()
                           For i = 0 To gv.DataRowCount - 1
                               If CStr(gv.GetRowCellValue(i, alan)).Trim() = deger Then Return i
                           Next
                           Return -1
                       End Function)
        Assert.True(satir >= 0, deger & " listede yok")
        Calistir(Sub() gv.FocusedRowHandle = satir)
    End Sub

    ''' <summary>Focuses the row whose field holds the value (fails when the list does not show it) and double-clicks the grid.</summary>
    Public Sub SecVeCiftTikla(f As Form, gorunum As String, alan As String, deger As String)
        SatirOdakla(f, gorunum, alan, deger)
        CiftTikla(CType(Bul(f, gorunum), GridView).GridControl)
    End Sub

    ''' <summary>The trimmed values of a field in every row of a form's named view.</summary>
    Public Function Degerler(f As Form, gorunum As String, alan As String) As List(Of String)
        Dim gv = CType(Bul(f, gorunum), GridView)
        Return Al(Function() Enumerable.Range(0, gv.DataRowCount).Select(Function(i) CStr(gv.GetRowCellValue(i, alan)).Trim()).ToList())
    End Function

    ''' <summary>Clicks a toolbar item, answers the question "Yes" and returns the next message's text.</summary>
    Public Function KaydetEvet(dugme As Object) As String
        Tikla(dugme)
        Cevapla("Yes")
        Return Cevapla("OK")
    End Function

    ''' <summary>Answers an open-file dialog (Mono's FileDialog form) with a path: types the name and presses Open.</summary>
    Public Sub DosyaSec(yol As String, haric As Form)
        Dim d = ModalBekle(10, {haric})
        Assert.NotNull(d)
        Calistir(Sub()
                     Dim kutu = TumKontroller(d).OfType(Of ComboBox)().First(Function(c) c.Visible AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                     kutu.Text = yol
                 End Sub)
        DugmeyeBas(d, "Open")
        Bekle()
    End Sub

    ''' <summary>Answers a folder dialog (Mono's FolderBrowserDialog form): sets the folder on the dialog behind the window and presses OK.</summary>
    Public Sub KlasorSec(klasor As String, haric As Form)
        Dim d = ModalBekle(10, {haric})
        Assert.NotNull(d)
        Calistir(Sub()
                     Dim dlg = d.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(d)
                     dlg.GetType().GetField("selectedPath", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(dlg, klasor)
                 End Sub)
        DugmeyeBas(d, "OK")
        Bekle()
    End Sub

    ''' <summary>An .xlsx of the given rows (the first is the header).</summary>
    Public Function Xlsx(ParamArray satirlar()() As String) As String
        Dim yol = IO.Path.Combine(IO.Path.GetTempPath(), "zq_import_" & Guid.NewGuid.ToString("N") & ".xlsx")
        Dim wb As New NPOI.XSSF.UserModel.XSSFWorkbook
        Dim sh = wb.CreateSheet("Sayfa1")
        For r = 0 To satirlar.Length - 1
            Dim row = sh.CreateRow(r)
            For c = 0 To satirlar(r).Length - 1
                row.CreateCell(c).SetCellValue(satirlar(r)(c))
            Next
        Next
        Using fs As New IO.FileStream(yol, IO.FileMode.Create)
            wb.Write(fs)
        End Using
        Return yol
    End Function
End Module
