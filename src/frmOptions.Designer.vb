Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtXMLWebService As System.Windows.Forms.TextBox
    Friend WithEvents lblXMLWebService As System.Windows.Forms.Label
    Friend WithEvents mnuBar As System.Windows.Forms.MainMenu
    Friend WithEvents pnlHeading As System.Windows.Forms.Panel
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents inpSIP As Microsoft.WindowsCE.Forms.InputPanel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblHeading = New System.Windows.Forms.Label
        Me.pnlHeading = New System.Windows.Forms.Panel
        Me.lblXMLWebService = New System.Windows.Forms.Label
        Me.txtXMLWebService = New System.Windows.Forms.TextBox
        Me.mnuBar = New System.Windows.Forms.MainMenu
        Me.inpSIP = New Microsoft.WindowsCE.Forms.InputPanel
        '
        'lblHeading
        '
        Me.lblHeading.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblHeading.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblHeading.Location = New System.Drawing.Point(8, 5)
        Me.lblHeading.Size = New System.Drawing.Size(104, 17)
        Me.lblHeading.Text = "Options"
        '
        'pnlHeading
        '
        Me.pnlHeading.BackColor = System.Drawing.Color.Black
        Me.pnlHeading.Location = New System.Drawing.Point(0, 23)
        Me.pnlHeading.Size = New System.Drawing.Size(240, 1)
        '
        'lblXMLWebService
        '
        Me.lblXMLWebService.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblXMLWebService.Location = New System.Drawing.Point(8, 32)
        Me.lblXMLWebService.Size = New System.Drawing.Size(104, 16)
        Me.lblXMLWebService.Text = "XML Web Service:"
        '
        'txtXMLWebService
        '
        Me.txtXMLWebService.Location = New System.Drawing.Point(8, 48)
        Me.txtXMLWebService.Size = New System.Drawing.Size(224, 22)
        Me.txtXMLWebService.Text = "http://server.example/fb.asmx"
        '
        'frmOptions
        '
        Me.Controls.Add(Me.txtXMLWebService)
        Me.Controls.Add(Me.lblXMLWebService)
        Me.Controls.Add(Me.pnlHeading)
        Me.Controls.Add(Me.lblHeading)
        Me.Menu = Me.mnuBar
        Me.MinimizeBox = False
        Me.Text = "InspectorCE"

    End Sub

End Class
