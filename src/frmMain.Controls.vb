' Holds the main form's shared state and the controls it is built from. The data set, table
' adapters and binding sources carry the package, delivery-note, client, Terminart, Textschlüssel
' and note tables. The panels, grids, combo boxes and buttons are driven by the handlers in
' frmMain.vb. The plain fields keep the unit being worked on between those handlers: the chosen
' client, the load-carrier type, the piece count, and the last scanned numbers and delivery
' address. AddNew_Colli and AddBarcodeHuP write these fields; the close, cancel and scan handlers
' read them.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' AddNew_Colli sets this to "HUP" for client index 0, and otherwise to the client's KURZNAME
    ''' in upper case. tsbtnabbruch_Click deletes through Delete_HUP only when it is "HUP".
    ''' </summary>
    Dim aktMandant As String
    ''' <summary>
    ''' GUID of the load-carrier type chosen in cmbLHM, set by cmbLHM_SelectedIndexChanged and
    ''' AddNew_Colli. While it is 0, txtScanHUP_KeyUp refuses scans and opens the list.
    ''' </summary>
    Dim aktLHM_ID As Integer
    ''' <summary>
    ''' Piece count of the open package, always at least 1 when set by AddNew_Colli.
    ''' btnAbschluss_Click divides the total weight by it to get the weight per piece.
    ''' </summary>
    Dim AnzPaket As Integer
    ''' <summary>
    ''' Public and shared, so they are reachable through the class itself. AddBarcodeHuP sets both
    ''' from each parsed scan before it checks the order, so they can still hold the numbers of a
    ''' scan refused afterwards.
    ''' </summary>
    Public Shared _EDV_no As String
    Public Shared _LS_no As String
    ''' <summary>
    ''' Delivery address parts read from the ERP for the last accepted order in AddBarcodeHuP. They
    ''' reach the consignment only while its NAME1 is still empty.
    ''' </summary>
    Dim CURR_LIEFADR As String
    Dim CURR_PLZ As String
    Dim CURR_Ort As String
    Dim CURR_Str As String

    Private components As System.ComponentModel.IContainer

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ProgrammToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KonfigurationenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MandanteneinstellungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrundeinstellungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents txtError As System.Windows.Forms.TextBox
    Friend WithEvents picbxError As System.Windows.Forms.PictureBox
    Friend WithEvents pnlPaketadd As System.Windows.Forms.Panel
    ''' <summary>
    ''' Typed data set shared by the table adapters below. The Fill calls in frmMain.vb load its
    ''' tables, and the bound combo boxes and lists show them.
    ''' </summary>
    Friend WithEvents MyDataset As KommiCollo.MyDataset
    Friend WithEvents TBKOMMCOLLI_PAKET_KOPFBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TBKOMMCOLLI_PAKET_KOPFTableAdapter As KommiCollo.MyDatasetTableAdapters.TBKOMMCOLLI_PAKET_KOPFTableAdapter
    Friend WithEvents TableAdapterManager As KommiCollo.MyDatasetTableAdapters.TableAdapterManager
    Friend WithEvents TBWH_MANDANTBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TBWH_MANDANTTableAdapter As KommiCollo.MyDatasetTableAdapters.TBWH_MANDANTTableAdapter
    Friend WithEvents cmbAuswMandant As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAddNewColli As System.Windows.Forms.Button
    Friend WithEvents pnlAddBarcodes As System.Windows.Forms.Panel
    Friend WithEvents TBKOMMCOLLI_PAKET_POSBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TBKOMMCOLLI_PAKET_POSTableAdapter As KommiCollo.MyDatasetTableAdapters.TBKOMMCOLLI_PAKET_POSTableAdapter
    ''' <summary>
    ''' Its text is the key passed to cmdUpdate_Gewicht when a package is closed, and the id shown
    ''' in the success message.
    ''' </summary>
    Friend WithEvents PAKET_IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents txtScan As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btndeleteBarcode As System.Windows.Forms.Button
    Friend WithEvents tsbtnabbruch As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAbschluss As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsinfolabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pnlError As System.Windows.Forms.Panel
    Friend WithEvents FunktionenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbschlussPaketeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbTerminart As System.Windows.Forms.ComboBox
    Friend WithEvents TBKOMMCOLLI_TERMINARTBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TBKOMMCOLLI_TERMINARTTableAdapter As KommiCollo.MyDatasetTableAdapters.TBKOMMCOLLI_TERMINARTTableAdapter
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnAbschlussPakete As System.Windows.Forms.Button
    Friend WithEvents btnAddPaket As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPackstueck As System.Windows.Forms.TextBox
    Friend WithEvents lblpackstueck As System.Windows.Forms.Label
    ''' <summary>
    ''' Total weight of all pieces of the package. The Parse handler added in frmMain_Load turns
    ''' empty text into DBNull.
    ''' </summary>
    Friend WithEvents GESAMTGEWICHTTextBox As System.Windows.Forms.TextBox
    Friend WithEvents txtPaketID As System.Windows.Forms.TextBox
    Friend WithEvents btndeletePaket As System.Windows.Forms.Button
    Friend WithEvents pnlHuP As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnSendungFertig As System.Windows.Forms.Button
    Friend WithEvents txtScanHUP As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbLHM As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' One item per delivery note of the open package, rebuilt by Refresh_Barcodes. Each item's Tag
    ''' holds the position's GUID, which btndeleteBarcode_Click uses to delete it.
    ''' </summary>
    Friend WithEvents ListViewBarcodes As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblInfoBarcodes As System.Windows.Forms.Label
    Friend WithEvents TBKOMMCOLLI_SDGPOSITIONENBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TBKOMMCOLLI_SDGPOSITIONENTableAdapter As KommiCollo.MyDatasetTableAdapters.TBKOMMCOLLI_SDGPOSITIONENTableAdapter
    ''' <summary>
    ''' Shows the positions of the current load carrier only. Edits of weight and content in
    ''' grvwGridPos go straight to the database through grvwGridPos_CellValueChanged.
    ''' </summary>
    Friend WithEvents GridControlPos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvwGridPos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPOSINHALT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGEWICHT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btndeletePosLHM As System.Windows.Forms.Button
    Friend WithEvents btnPalfertig As Button
    Friend WithEvents btnnewPallet As Button
    Friend WithEvents btnDruckmenü As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents TBKOMMCOLLI_TEXTSCHLUESSELBindingSource As BindingSource
    Friend WithEvents TBKOMMCOLLI_TEXTSCHLUESSELTableAdapter As KommiCollo.MyDatasetTableAdapters.TBKOMMCOLLI_TEXTSCHLUESSELTableAdapter
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btnAddTextschlüssel As Button
    Friend WithEvents txtHinweistext As TextBox
    Friend WithEvents cmbTextschlüssel As ComboBox
    Friend WithEvents Label7 As Label
    ''' <summary>
    ''' Shows the notes of the current consignment. Cancelling and finishing set its DataSource to
    ''' Nothing, and adding or deleting a note binds it again.
    ''' </summary>
    Friend WithEvents ListBoxFortras As ListBox
    Friend WithEvents TBKOMMCOLLI_HINWEISBindingSource As BindingSource
    Friend WithEvents TBKOMMCOLLI_HINWEISTableAdapter As KommiCollo.MyDatasetTableAdapters.TBKOMMCOLLI_HINWEISTableAdapter
    Friend WithEvents btnDeleteTextschlüssel As Button
    Friend WithEvents btnPrintOptions As Button
    Friend WithEvents bw_Tagesabschluss As System.ComponentModel.BackgroundWorker
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents txtFreitext As TextBox
    Friend WithEvents btnFreitext As Button
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents btnChangeAdress As Button
    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    ''' <summary>
    ''' Grid of the consignment's load carriers. Refresh_LHM replaces its DataSource with a freshly
    ''' read table on each call.
    ''' </summary>
    Friend WithEvents GridControlLHM As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewLHM As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ToolStripStatusLabelVersion As ToolStripStatusLabel
    ''' <summary>
    ''' Shows the connection string that frmMain_Load gives to every table adapter.
    ''' </summary>
    Friend WithEvents tslblConString As ToolStripStatusLabel
    Friend WithEvents Label10 As Label
End Class
