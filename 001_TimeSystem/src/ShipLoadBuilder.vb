' Defines the designer-managed half of a Windows Forms window whose controls include two tab
' controls, several data grids, totals and tracking text boxes, date pickers, combo boxes and
' action buttons. The constructor runs InitializeComponent, which must create and place these
' controls before any field below is read, and Dispose later tears down whatever was registered in
' the components container. Every control is held in a Friend WithEvents field, so any procedure
' of the class can bind to its events with a Handles clause, and code in the same assembly can
' reach it directly. Two Boolean flags at the end are per-instance state shared by the class's
' members, both starting False. The Imports of System.Data.SqlClient lets the class name SQL
' Server client types without qualifying them.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ShipLoadBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields stay Nothing until InitializeComponent returns, so nothing in this
    ''' constructor may touch them before that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally guarantees the base form still releases its window handle and child
        ' controls even if disposing the component container throws.
        Try
            ' disposing is False when the call comes from the finalizer, where other managed
            ' objects must not be touched; components has no initializer and stays Nothing unless
            ' something assigns it, so both checks are needed to avoid a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through unchanged lets the base form tell explicit disposal apart
            ' from finalization and clean up accordingly.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a different control to one moves its Handles
    ''' procedures from the old instance to the new one, and setting a field to Nothing silently
    ''' unhooks them.
    ''' </summary>
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents dgLoad As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtTotalPieces As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents optCollect As System.Windows.Forms.RadioButton
    Friend WithEvents optPrepaid As System.Windows.Forms.RadioButton
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents txtSealNo As System.Windows.Forms.TextBox
    Friend WithEvents txtTrackNo As System.Windows.Forms.TextBox
    Friend WithEvents txtTrailerNo As System.Windows.Forms.TextBox
    Friend WithEvents cmbShipMethod As System.Windows.Forms.ComboBox
    Friend WithEvents dtShipDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtLoadID As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtTotalWeight As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTotalCubes As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtLoadDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnPrintLoadSheet As System.Windows.Forms.Button
    Friend WithEvents txtStopNumber As System.Windows.Forms.TextBox
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents dgOrders As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkHideAllocated As System.Windows.Forms.CheckBox
    Friend WithEvents txtCustomer As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtPONumber As System.Windows.Forms.TextBox
    Friend WithEvents btnFindSO As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtOrderID As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtWarehouseLocation As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents txtEditedBy As System.Windows.Forms.TextBox
    Friend WithEvents txtEnteredBy As System.Windows.Forms.TextBox
    Friend WithEvents cmbWarehouseZone As System.Windows.Forms.ComboBox
    Friend WithEvents dgZoneUsage As System.Windows.Forms.DataGridView
    Friend WithEvents txtZoneUsageID As System.Windows.Forms.TextBox
    Friend WithEvents txtUnitsRemaining As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtUnitsAssigned As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtUnitsNeeded As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnRemoveZone As System.Windows.Forms.Button
    Friend WithEvents btnAddZone As System.Windows.Forms.Button
    Friend WithEvents txtUnits As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmbPlant As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPlantSearch As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents dtSchedEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtSchedStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkSchedDate As System.Windows.Forms.CheckBox
    Friend WithEvents btnUnComplete As System.Windows.Forms.Button
    Friend WithEvents btnComplete As System.Windows.Forms.Button
    Friend WithEvents txtTotalSNScanned As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtTotalSNAssigned As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtTrailerWeight As System.Windows.Forms.TextBox
    Friend WithEvents cmbShipFromLocation As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents btnPrintLSWithSN As System.Windows.Forms.Button
    Friend WithEvents txtTotalSeats As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents btnUpdateShipmentInvoice As System.Windows.Forms.Button
    Friend WithEvents cmbApptTime As System.Windows.Forms.ComboBox
    Friend WithEvents dtAppDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtEDIASNCode As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents chkHideCS As System.Windows.Forms.CheckBox
    Friend WithEvents chkOrderDate As System.Windows.Forms.CheckBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents dtOrderEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtOrderStart As System.Windows.Forms.DateTimePicker

    ''' <summary>
    ''' A class-level Dim is Private and belongs to each form instance, so this flag starts False
    ''' every time a new form is constructed.
    ''' </summary>
    Dim NotSaved As Boolean = False
    ''' <summary>
    ''' Like NotSaved, a Private per-instance flag that begins False on every new form and is
    ''' independent of the other flag.
    ''' </summary>
    Dim LoadingOrder As Boolean = False

End Class
