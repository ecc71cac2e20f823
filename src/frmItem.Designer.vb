Partial Class frmItem
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents inpSIP As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents mnuBar As System.Windows.Forms.MainMenu
    Friend WithEvents mitEditSeparator As System.Windows.Forms.MenuItem
    Friend WithEvents mitEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mitEditUndo As System.Windows.Forms.MenuItem
    Friend WithEvents mitClear As System.Windows.Forms.MenuItem
    Friend WithEvents tabControl As System.Windows.Forms.TabControl
    Friend WithEvents tabForm As System.Windows.Forms.TabPage
    Friend WithEvents cboDefectType As System.Windows.Forms.ComboBox
    Friend WithEvents cboDefectScope As System.Windows.Forms.ComboBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents cboPart As System.Windows.Forms.ComboBox
    Friend WithEvents lblDefectType As System.Windows.Forms.Label
    Friend WithEvents lblDefectScope As System.Windows.Forms.Label
    Friend WithEvents lblPart As System.Windows.Forms.Label
    Friend WithEvents txtScopeID As System.Windows.Forms.TextBox
    Friend WithEvents tabInk As System.Windows.Forms.TabPage
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents pnlTab As System.Windows.Forms.Panel
    Friend WithEvents pnlHeading As System.Windows.Forms.Panel
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents lblStoreSection As System.Windows.Forms.Label
    Friend WithEvents cboStoreSection As System.Windows.Forms.ComboBox
    Friend WithEvents mitEditCut As System.Windows.Forms.MenuItem
    Friend WithEvents mitEditCopy As System.Windows.Forms.MenuItem
    Friend WithEvents mitPaste As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.inpSIP = New Microsoft.WindowsCE.Forms.InputPanel
            Me.mnuBar = New System.Windows.Forms.MainMenu
            Me.mitEdit = New System.Windows.Forms.MenuItem
            Me.mitEditUndo = New System.Windows.Forms.MenuItem
            Me.mitEditSeparator = New System.Windows.Forms.MenuItem
            Me.mitEditCut = New System.Windows.Forms.MenuItem
            Me.mitEditCopy = New System.Windows.Forms.MenuItem
            Me.mitPaste = New System.Windows.Forms.MenuItem
            Me.mitClear = New System.Windows.Forms.MenuItem
            Me.pnlTab = New System.Windows.Forms.Panel
            Me.tabControl = New System.Windows.Forms.TabControl
            Me.tabForm = New System.Windows.Forms.TabPage
            Me.pnlHeading = New System.Windows.Forms.Panel
            Me.cboDefectType = New System.Windows.Forms.ComboBox
            Me.cboDefectScope = New System.Windows.Forms.ComboBox
            Me.lblID = New System.Windows.Forms.Label
            Me.cboPart = New System.Windows.Forms.ComboBox
            Me.cboStoreSection = New System.Windows.Forms.ComboBox
            Me.lblDefectType = New System.Windows.Forms.Label
            Me.lblDefectScope = New System.Windows.Forms.Label
            Me.lblPart = New System.Windows.Forms.Label
            Me.lblStoreSection = New System.Windows.Forms.Label
            Me.txtScopeID = New System.Windows.Forms.TextBox
            Me.tabInk = New System.Windows.Forms.TabPage
            Me.txtNotes = New System.Windows.Forms.TextBox
            Me.lblHeading = New System.Windows.Forms.Label
            Me.mnuBar.MenuItems.Add(Me.mitEdit)
            Me.mitEdit.MenuItems.Add(Me.mitEditUndo)
            Me.mitEdit.MenuItems.Add(Me.mitEditSeparator)
            Me.mitEdit.MenuItems.Add(Me.mitEditCut)
            Me.mitEdit.MenuItems.Add(Me.mitEditCopy)
            Me.mitEdit.MenuItems.Add(Me.mitPaste)
            Me.mitEdit.MenuItems.Add(Me.mitClear)
            Me.mitEdit.Text = "Edit"
            Me.mitEditUndo.Text = "Undo"
            Me.mitEditSeparator.Text = "-"
            Me.mitEditCut.Text = "Cut"
            Me.mitEditCopy.Text = "Copy"
            Me.mitPaste.Text = "Paste"
            Me.mitClear.Text = "Clear"
            Me.pnlTab.Controls.Add(Me.tabControl)
            Me.pnlTab.Location = New System.Drawing.Point(0, 23)
            Me.pnlTab.Size = New System.Drawing.Size(240, 248)
            Me.tabControl.Controls.Add(Me.tabForm)
            Me.tabControl.Controls.Add(Me.tabInk)
            Me.tabControl.SelectedIndex = 0
            Me.tabControl.Size = New System.Drawing.Size(240, 246)
            Me.tabForm.Controls.Add(Me.pnlHeading)
            Me.tabForm.Controls.Add(Me.cboDefectType)
            Me.tabForm.Controls.Add(Me.cboDefectScope)
            Me.tabForm.Controls.Add(Me.lblID)
            Me.tabForm.Controls.Add(Me.cboPart)
            Me.tabForm.Controls.Add(Me.cboStoreSection)
            Me.tabForm.Controls.Add(Me.lblDefectType)
            Me.tabForm.Controls.Add(Me.lblDefectScope)
            Me.tabForm.Controls.Add(Me.lblPart)
            Me.tabForm.Controls.Add(Me.lblStoreSection)
            Me.tabForm.Controls.Add(Me.txtScopeID)
            Me.tabForm.Location = New System.Drawing.Point(4, 4)
            Me.tabForm.Size = New System.Drawing.Size(232, 220)
            Me.tabForm.Text = "Feedback Data"
            Me.pnlHeading.BackColor = System.Drawing.Color.Black
            Me.pnlHeading.Size = New System.Drawing.Size(240, 1)
            Me.cboDefectType.Items.Add("Cosmetic")
            Me.cboDefectType.Items.Add("Minor")
            Me.cboDefectType.Items.Add("Major")
            Me.cboDefectType.Items.Add("Critical")
            Me.cboDefectType.Location = New System.Drawing.Point(80, 104)
            Me.cboDefectType.Size = New System.Drawing.Size(144, 22)
            Me.cboDefectType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboDefectScope.Items.Add("Batch")
            Me.cboDefectScope.Items.Add("Pallet")
            Me.cboDefectScope.Items.Add("Item")
            Me.cboDefectScope.Location = New System.Drawing.Point(80, 56)
            Me.cboDefectScope.Size = New System.Drawing.Size(152, 22)
            Me.cboDefectScope.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.lblID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
            Me.lblID.Location = New System.Drawing.Point(8, 83)
            Me.lblID.Size = New System.Drawing.Size(28, 16)
            Me.lblID.Text = "ID:"
            Me.cboPart.Items.Add("Table A")
            Me.cboPart.Items.Add("Ext. Paint B")
            Me.cboPart.Items.Add("Wall Paint C")
            Me.cboPart.Items.Add("Furniture D")
            Me.cboPart.Items.Add("Floor Matt A")
            Me.cboPart.Items.Add("Carpet B")
            Me.cboPart.Items.Add("Cooler(Water)")
            Me.cboPart.Items.Add("Juice(A)")
            Me.cboPart.Items.Add("Drink(B)")
            Me.cboPart.Items.Add("Food(C)")
            Me.cboPart.Items.Add("Snack(Pump)")
            Me.cboPart.Location = New System.Drawing.Point(80, 32)
            Me.cboPart.Size = New System.Drawing.Size(152, 22)
            Me.cboPart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboStoreSection.Items.Add("Front Lobby")
            Me.cboStoreSection.Items.Add("Parking Lot")
            Me.cboStoreSection.Items.Add("Back Floor")
            Me.cboStoreSection.Items.Add("Kitchen")
            Me.cboStoreSection.Items.Add("Freezer")
            Me.cboStoreSection.Items.Add("Mgr. Office")
            Me.cboStoreSection.Location = New System.Drawing.Point(80, 8)
            Me.cboStoreSection.Size = New System.Drawing.Size(152, 22)
            Me.cboStoreSection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.lblDefectType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
            Me.lblDefectType.Location = New System.Drawing.Point(8, 107)
            Me.lblDefectType.Size = New System.Drawing.Size(76, 16)
            Me.lblDefectType.Text = "Defect Type:"
            Me.lblDefectScope.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
            Me.lblDefectScope.Location = New System.Drawing.Point(8, 59)
            Me.lblDefectScope.Size = New System.Drawing.Size(84, 16)
            Me.lblDefectScope.Text = "Defect Scope:"
            Me.lblPart.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
            Me.lblPart.Location = New System.Drawing.Point(8, 35)
            Me.lblPart.Size = New System.Drawing.Size(40, 12)
            Me.lblPart.Text = "Part:"
            Me.lblStoreSection.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
            Me.lblStoreSection.Location = New System.Drawing.Point(8, 11)
            Me.lblStoreSection.Size = New System.Drawing.Size(88, 16)
            Me.lblStoreSection.Text = "Store Section:"
            Me.txtScopeID.Location = New System.Drawing.Point(80, 80)
            Me.txtScopeID.Size = New System.Drawing.Size(96, 22)
            Me.txtScopeID.Text = ""
            Me.tabInk.Controls.Add(Me.txtNotes)
            Me.tabInk.Location = New System.Drawing.Point(4, 4)
            Me.tabInk.Size = New System.Drawing.Size(232, 220)
            Me.tabInk.Text = "Notes"
            Me.txtNotes.AcceptsReturn = True
            Me.txtNotes.Location = New System.Drawing.Point(8, 8)
            Me.txtNotes.Multiline = True
            Me.txtNotes.Size = New System.Drawing.Size(216, 200)
            Me.txtNotes.Text = ""
            Me.lblHeading.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
            Me.lblHeading.ForeColor = System.Drawing.SystemColors.Highlight
            Me.lblHeading.Location = New System.Drawing.Point(8, 5)
            Me.lblHeading.Size = New System.Drawing.Size(112, 17)
            Me.lblHeading.Text = "Inspected Item"
            Me.ClientSize = New System.Drawing.Size(240, 275)
            Me.Controls.Add(Me.lblHeading)
            Me.Controls.Add(Me.pnlTab)
            Me.Menu = Me.mnuBar
            Me.MinimizeBox = False
            Me.Text = "InspectorCE"

    End Sub

End Class
