Option Strict On
Option Explicit On

Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents pnlHeading As System.Windows.Forms.Panel
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblProductName As System.Windows.Forms.Label
    Friend WithEvents picAbout As System.Windows.Forms.PictureBox
    Friend WithEvents lblVisitUs As System.Windows.Forms.Label
    Friend WithEvents pnlURL As System.Windows.Forms.Panel
    Friend WithEvents lblURL As System.Windows.Forms.Label
    Friend WithEvents mnuBar As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAbout))
        Me.lblHeading = New System.Windows.Forms.Label
        Me.pnlHeading = New System.Windows.Forms.Panel
        Me.lblComment = New System.Windows.Forms.Label
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.lblProductName = New System.Windows.Forms.Label
        Me.picAbout = New System.Windows.Forms.PictureBox
        Me.lblVisitUs = New System.Windows.Forms.Label
        Me.pnlURL = New System.Windows.Forms.Panel
        Me.lblURL = New System.Windows.Forms.Label
        Me.mnuBar = New System.Windows.Forms.MainMenu
        '
        'lblHeading
        '
        Me.lblHeading.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblHeading.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblHeading.Location = New System.Drawing.Point(8, 5)
        Me.lblHeading.Size = New System.Drawing.Size(104, 17)
        Me.lblHeading.Text = "About"
        '
        'pnlHeading
        '
        Me.pnlHeading.BackColor = System.Drawing.Color.Black
        Me.pnlHeading.Location = New System.Drawing.Point(0, 23)
        Me.pnlHeading.Size = New System.Drawing.Size(240, 1)
        '
        'lblComment
        '
        Me.lblComment.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lblComment.Location = New System.Drawing.Point(8, 168)
        Me.lblComment.Size = New System.Drawing.Size(224, 76)
        Me.lblComment.Text = "Warning: This computer program is protected by copyright law and international tr" & _
            "eaties. Unauthorized reproduction or distribution of this program, or any portio" & _
            "n of it, may result in severe civil and criminal penalties, and will be prosecut" & _
            "ed to the maximum extent possible under law."
        '
        'lblCopyright
        '
        Me.lblCopyright.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblCopyright.Location = New System.Drawing.Point(8, 136)
        Me.lblCopyright.Size = New System.Drawing.Size(224, 32)
        Me.lblCopyright.Text = "Copyright ©2003 MitaRo.NET Software, Inc., All rights reserved"
        '
        'lblProductName
        '
        Me.lblProductName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblProductName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProductName.Location = New System.Drawing.Point(8, 120)
        Me.lblProductName.Size = New System.Drawing.Size(224, 16)
        Me.lblProductName.Text = "InspectorCE v1.0"
        '
        'picAbout
        '
        Me.picAbout.Image = CType(resources.GetObject("picAbout.Image"), System.Drawing.Image)
        Me.picAbout.Location = New System.Drawing.Point(8, 32)
        Me.picAbout.Size = New System.Drawing.Size(224, 82)
        '
        'lblVisitUs
        '
        Me.lblVisitUs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblVisitUs.Location = New System.Drawing.Point(8, 248)
        Me.lblVisitUs.Size = New System.Drawing.Size(56, 16)
        Me.lblVisitUs.Text = "Visit us at"
        '
        'pnlURL
        '
        Me.pnlURL.BackColor = System.Drawing.Color.Transparent
        Me.pnlURL.Controls.Add(Me.lblURL)
        Me.pnlURL.Location = New System.Drawing.Point(57, 248)
        Me.pnlURL.Size = New System.Drawing.Size(135, 16)
        '
        'lblURL
        '
        Me.lblURL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblURL.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblURL.Size = New System.Drawing.Size(144, 16)
        Me.lblURL.Text = "www.MitaRo.net"
        '
        'frmAbout
        '
        Me.Controls.Add(Me.pnlURL)
        Me.Controls.Add(Me.lblComment)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.lblProductName)
        Me.Controls.Add(Me.picAbout)
        Me.Controls.Add(Me.lblVisitUs)
        Me.Controls.Add(Me.pnlHeading)
        Me.Controls.Add(Me.lblHeading)
        Me.Menu = Me.mnuBar
        Me.MinimizeBox = False
        Me.Text = "InspectorCE"

    End Sub

End Class
