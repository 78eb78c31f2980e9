<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    Private Const ALT As Integer = 32
    Private Const CTRL As Integer = 8
    Private Const SHIFT As Integer = 4

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents FBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents KryptonSplitContainer1 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents KryptonHeaderGroup1 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents LBox As System.Windows.Forms.CheckedListBox
    Friend WithEvents KryptonSplitContainer2 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents KryptonHeaderGroup2 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents txtCurrent As System.Windows.Forms.TextBox
    Friend WithEvents KryptonHeaderGroup3 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents txtAll As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents txtVKPPath As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ButVKPOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ButReversePatch As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButSavePatch As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ButRemoveOffset As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    Friend WithEvents ButRemoveOffsetAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents SDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ButTickAall As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButUnTickAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblPatches As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents KryptonSplitContainer5 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents CLBoxCFolders As System.Windows.Forms.CheckedListBox
    Friend WithEvents cmbFW As System.Windows.Forms.ComboBox
    Friend WithEvents KryptonSplitContainer6 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCFoldersOffset As System.Windows.Forms.TextBox
    Friend WithEvents txtCFoldersOldPath As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCFoldersStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtCFoldersNewPath As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents chkRemoveBlankLines As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddPatchName As System.Windows.Forms.CheckBox
    Friend WithEvents chkRemoveComments As System.Windows.Forms.CheckBox
    Friend WithEvents txtPlusOffset As System.Windows.Forms.TextBox
    Friend WithEvents chkPlusRemove As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlusOffset As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlus0 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCFoldersPad As System.Windows.Forms.TextBox
    Friend WithEvents KryptonHeaderGroup4 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents txtCFoldersVKP As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip5 As System.Windows.Forms.ToolStrip
    Friend WithEvents butCFoldersSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents KryptonHeader1 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents KryptonHeader2 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents KryptonHeader3 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ButCurrentPatchWrap As System.Windows.Forms.ToolStripButton
    Friend WithEvents butAllPatchesWrap As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents butCFoldersWrap As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents lblHex As System.Windows.Forms.Label
    Friend WithEvents lblString As System.Windows.Forms.Label
    Friend WithEvents lblOutput As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButRevert As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtString As System.Windows.Forms.TextBox
    Friend WithEvents ButConvert As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtOutput As System.Windows.Forms.TextBox
    Friend WithEvents txtHex As System.Windows.Forms.TextBox
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtHDHFinal As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtHDHBaseOffset As System.Windows.Forms.TextBox
    Friend WithEvents txtHDDOffset As System.Windows.Forms.TextBox
    Friend WithEvents txtHDDBaseOffset As System.Windows.Forms.TextBox
    Friend WithEvents txtHDDFinal As System.Windows.Forms.TextBox
    Friend WithEvents txtHDHOffset As System.Windows.Forms.TextBox
    Friend WithEvents butConvertHDDEC As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents butConvertHDHex As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ButVKPCompile As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButVKPSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents KryptonSplitContainer3 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents LBoxVF As System.Windows.Forms.ListBox
    Friend WithEvents WBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStrip6 As System.Windows.Forms.ToolStrip
    Friend WithEvents txtVFPath As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents butVFOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtOptionsVFHeight As System.Windows.Forms.TextBox
    Friend WithEvents txtOptionsVFWidth As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents ButSaveOptions As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtCFoldersComments As System.Windows.Forms.TextBox
    Friend WithEvents txtCFoldersDepends As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents KryptonHeader4 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents KryptonHeader5 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents butVKPCheck As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
    Friend WithEvents butVKPCPOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonSpecHeaderGroup1 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents butCEntryCalculateVKP As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtCEPReverse As System.Windows.Forms.TextBox
    Friend WithEvents txtCEPStart As System.Windows.Forms.TextBox
    Friend WithEvents txtCEPMinus As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSpecHeaderGroup2 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ButtonSpecHeaderGroup3 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents butCHAHex As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents butCHAText As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblCHAHex As System.Windows.Forms.Label
    Friend WithEvents lblCHAString As System.Windows.Forms.Label
    Friend WithEvents lblCHAOutput As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtCHAString As System.Windows.Forms.TextBox
    Friend WithEvents txtCHAOutput As System.Windows.Forms.TextBox
    Friend WithEvents txtCHAHex As System.Windows.Forms.TextBox
    Friend WithEvents ODialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtCEPMain As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents butCEntryCalculateMain As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtOptionsEPOffset As System.Windows.Forms.TextBox
End Class
