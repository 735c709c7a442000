Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Utils
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Ticari
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls.Native
Imports DevExpress.XtraEditors
Imports ObredexResources.ObredexImages
Imports ObredexCommon
Imports DevExpress.XtraEditors.Repository
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmProfil
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds designer components that have no window of their own. Disposing an IContainer disposes
    ''' every component added to it, so components created with this container are released
    ''' together.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; assigning a new instance to such a
    ''' field moves the handlers to the new object.
    ''' </summary>
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    ''' <summary>
    ''' A bar shows links to items held in the BarManager's Items collection. One item such as
    ''' btnKaydet can therefore appear on several bars or menus and still raise a single ItemClick.
    ''' </summary>
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The BarManager docks its bars into these four controls along the form's edges. They take
    ''' space from the client area, so other docked controls are laid out inside them.
    ''' </summary>
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' An XtraTabControl shows one XtraTabPage at a time. Controls on hidden pages still exist and
    ''' keep their values, so an editor on another page can be read at any time.
    ''' </summary>
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A GridControl displays data through its MainView. Each GridView column binds to a data field
    ''' by FieldName, and a column whose FieldName matches no field shows empty cells.
    ''' </summary>
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnHariciEkle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEkle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnKaldir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMenuYukari As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMenuAsagi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnKategoriYukari As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnKategoriAsagi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblMenuSira As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblKategoriSira As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are editor templates for grid cells. One item can serve several columns, so
    ''' changing a property here changes every column assigned to it.
    ''' </summary>
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    ''' <summary>
    ''' A GridControl can own several views, but only its MainView and the views registered in its
    ''' LevelTree are ever displayed.
    ''' </summary>
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tabAcilisEkranlari As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grpAcilisSecilenler As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControlAcilis As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewAcilis As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAcilisKategori As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAcilisIslem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents panelAcilisButonlar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAcilisEkle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAcilisKaldir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAcilisYukari As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAcilisAsagi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpAcilisKaynak As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' GridControlAcilisKaynak and GridControlAcilis each have their own data source. Moving a row
    ''' between them therefore means changing both sources, because neither grid reads the other's
    ''' data.
    ''' </summary>
    Friend WithEvents GridControlAcilisKaynak As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewAcilisKaynak As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAcilisKaynakKategori As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAcilisKaynakIslem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' By default a RepositoryItemComboBox lets the user type text that is not in its Items list,
    ''' so a cell edited with it can hold values outside that list. The TextEditStyle property
    ''' controls this.
    ''' </summary>
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' These two items apply the chosen skin or palette to the default look-and-feel without any
    ''' handler code. Every control that follows the default look-and-feel changes with them.
    ''' </summary>
    Friend WithEvents SkinPaletteDropDownButtonItem1 As DevExpress.XtraBars.SkinPaletteDropDownButtonItem
    Friend WithEvents SkinDropDownButtonItem1 As DevExpress.XtraBars.SkinDropDownButtonItem
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' txtSifre and txtImza are ButtonEdits, so their embedded buttons raise ButtonClick separately
    ''' from text changes.
    ''' </summary>
    Friend WithEvents txtSifre As DevExpress.XtraEditors.ButtonEdit
    ''' <summary>
    ''' Unlike the label txtKulAdi, this is an editable TextEdit, so its Text comes from user input
    ''' and may be empty.
    ''' </summary>
    Friend WithEvents txtKulkod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSevNo As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Despite the prefix, this and txtKulAdi are LabelControls, so the user cannot edit their
    ''' text.
    ''' </summary>
    Friend WithEvents txtdepartman As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtKulAdi As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A PictureEdit keeps its picture in EditValue and Image. By default its context menu lets the
    ''' user load, paste, cut or delete a picture, so here and in picBanner the value can change, or
    ''' become Nothing, at run time.
    ''' </summary>
    Friend WithEvents picFoto As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents picBanner As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A PopupMenu appears only when code shows it or when it is attached as the dropdown of a bar
    ''' item. Declaring it does not make it visible.
    ''' </summary>
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BunifuElipse1 As ns1.BunifuElipse
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' This is a SkinBarSubItem on the bar, not a text editor, despite the prefix.
    ''' </summary>
    Friend WithEvents txtTheme As DevExpress.XtraBars.SkinBarSubItem
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzkod1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOzkod2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOzkod3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOzkod4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOzkod5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtImza As DevExpress.XtraEditors.ButtonEdit
    ''' <summary>
    ''' CheckEdit.Checked is a Boolean. A third, indeterminate state is possible only when
    ''' AllowGrayed is enabled in its Properties.
    ''' </summary>
    Friend WithEvents checkSSL As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHost As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The port is held as text, and empty or non-numeric text fails conversion to Integer; a TCP
    ''' port must also fall within 0 to 65535.
    ''' </summary>
    Friend WithEvents txtPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEpostaSifre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEposta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEpostaAd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' This is an editable TextEdit, while txtdepartman is a label, so the two can show different
    ''' text unless code copies one into the other.
    ''' </summary>
    Friend WithEvents txtDepartmanProfil As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGrupKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    ''' <summary>
    ''' These two are bar items, not editors; like btnKaydet and btnKapat they raise ItemClick
    ''' rather than Click.
    ''' </summary>
    Friend WithEvents txtTekPencere As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This identifier contains a non-ASCII letter, so the file must be saved in an encoding that
    ''' keeps it, or the name and every reference to it break.
    ''' </summary>
    Friend WithEvents txtÇokPencere As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' checkYonetici and checkAdmin are separate CheckEdits. Nothing in these declarations keeps
    ''' their values in step.
    ''' </summary>
    Friend WithEvents checkYonetici As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A LookUpEdit's EditValue is Nothing while no row is selected, here and in txtKisitKodu.
    ''' </summary>
    Friend WithEvents txtYetkiKodu As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A LookUpEdit stores the ValueMember field of the chosen row in EditValue but shows the
    ''' DisplayMember field. The text on screen and the value read from the control can therefore
    ''' differ.
    ''' </summary>
    Friend WithEvents txtKisitKodu As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RepositoryItemComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    ''' <summary>
    ''' Being a SimpleButton, btnTest raises Click, not the ItemClick raised by the bar items.
    ''' </summary>
    Friend WithEvents btnTest As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabGorev As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl3 As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The view's FocusedRowHandle is negative when no data row is focused, for example when the
    ''' list is empty. Code that reads the focused row must check for that case before using it.
    ''' </summary>
    Friend WithEvents GridViewGorevList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents checkAdmin As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtgorev As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so raising this never fails for lack of
    ''' listeners.
    ''' </summary>
    Public Event ProfilKaydedildi As EventHandler


    ''' <summary>
    ''' Boolean fields start False when the form is constructed, so each of these flags stays off
    ''' until code sets it.
    ''' </summary>
    Private menuDuzenlemeAktif As Boolean
    ''' <summary>
    ''' This flag is separate from menuDuzenlemeAktif, so either one can be set while the other
    ''' stays off.
    ''' </summary>
    Private acilisDuzenlemeAktif As Boolean

    ''' <summary>
    ''' Unlike the controls above, this field is not declared WithEvents, so no Handles clause can
    ''' bind to it and handlers need AddHandler. It is Nothing until code assigns a PictureEdit to
    ''' it.
    ''' </summary>
    Private Nesne As DevExpress.XtraEditors.PictureEdit

End Class
