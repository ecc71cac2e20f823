Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents mitNew As System.Windows.Forms.MenuItem
    Friend WithEvents mitTools As System.Windows.Forms.MenuItem
    Friend WithEvents lvwItems As System.Windows.Forms.ListView
    Friend WithEvents mnuBar As System.Windows.Forms.MainMenu
    Friend WithEvents mitToolsSynchronize As System.Windows.Forms.MenuItem
    Friend WithEvents mitToolsOptions As System.Windows.Forms.MenuItem
    Friend WithEvents mitToolsAbout As System.Windows.Forms.MenuItem
    Friend WithEvents colPart As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDefect As System.Windows.Forms.ColumnHeader
    Friend WithEvents colID As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuContext As System.Windows.Forms.ContextMenu
    Friend WithEvents mitOpen As System.Windows.Forms.MenuItem
    Friend WithEvents mitDelete As System.Windows.Forms.MenuItem
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents colStoreSection As System.Windows.Forms.ColumnHeader

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.mnuBar = New System.Windows.Forms.MainMenu
        Me.mitNew = New System.Windows.Forms.MenuItem
        Me.mitTools = New System.Windows.Forms.MenuItem
        Me.mitToolsSynchronize = New System.Windows.Forms.MenuItem
        Me.mitToolsOptions = New System.Windows.Forms.MenuItem
        Me.mitToolsAbout = New System.Windows.Forms.MenuItem
        Me.lvwItems = New System.Windows.Forms.ListView
        Me.colID = New System.Windows.Forms.ColumnHeader
        Me.colStoreSection = New System.Windows.Forms.ColumnHeader
        Me.colPart = New System.Windows.Forms.ColumnHeader
        Me.colDefect = New System.Windows.Forms.ColumnHeader
        Me.mnuContext = New System.Windows.Forms.ContextMenu
        Me.mitOpen = New System.Windows.Forms.MenuItem
        Me.mitDelete = New System.Windows.Forms.MenuItem
        Me.lblHeading = New System.Windows.Forms.Label
        '
        'mnuBar
        '
        Me.mnuBar.MenuItems.Add(Me.mitNew)
        Me.mnuBar.MenuItems.Add(Me.mitTools)
        '
        'mitNew
        '
        Me.mitNew.Text = "New"
        '
        'mitTools
        '
        Me.mitTools.MenuItems.Add(Me.mitToolsSynchronize)
        Me.mitTools.MenuItems.Add(Me.mitToolsOptions)
        Me.mitTools.MenuItems.Add(Me.mitToolsAbout)
        Me.mitTools.Text = "Tools"
        '
        'mitToolsSynchronize
        '
        Me.mitToolsSynchronize.Text = "Synchronize"
        '
        'mitToolsOptions
        '
        Me.mitToolsOptions.Text = "Options..."
        '
        'mitToolsAbout
        '
        Me.mitToolsAbout.Text = "About..."
        '
        'lvwItems
        '
        Me.lvwItems.Columns.Add(Me.colID)
        Me.lvwItems.Columns.Add(Me.colStoreSection)
        Me.lvwItems.Columns.Add(Me.colPart)
        Me.lvwItems.Columns.Add(Me.colDefect)
        Me.lvwItems.ContextMenu = Me.mnuContext
        Me.lvwItems.FullRowSelect = True
        Me.lvwItems.Location = New System.Drawing.Point(0, 23)
        Me.lvwItems.Size = New System.Drawing.Size(240, 269)
        Me.lvwItems.View = System.Windows.Forms.View.Details
        '
        'colID
        '
        Me.colID.Text = "ID"
        Me.colID.Width = 0
        '
        'colStoreSection
        '
        Me.colStoreSection.Text = "Store Section"
        Me.colStoreSection.Width = 90
        '
        'colPart
        '
        Me.colPart.Text = "Part No"
        Me.colPart.Width = 88
        '
        'colDefect
        '
        Me.colDefect.Text = "Defect"
        Me.colDefect.Width = 61
        '
        'mnuContext
        '
        Me.mnuContext.MenuItems.Add(Me.mitOpen)
        Me.mnuContext.MenuItems.Add(Me.mitDelete)
        '
        'mitOpen
        '
        Me.mitOpen.Text = "Open Item..."
        '
        'mitDelete
        '
        Me.mitDelete.Text = "Delete Item"
        '
        'lblHeading
        '
        Me.lblHeading.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblHeading.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblHeading.Location = New System.Drawing.Point(8, 5)
        Me.lblHeading.Size = New System.Drawing.Size(104, 17)
        Me.lblHeading.Text = "Inspected Items"
        '
        'frmMain
        '
        Me.ClientSize = New System.Drawing.Size(240, 295)
        Me.Controls.Add(Me.lblHeading)
        Me.Controls.Add(Me.lvwItems)
        Me.Menu = Me.mnuBar
        Me.Text = "InspectorCE"

    End Sub

End Class
