''' <summary>
''' Edits the web service address stored in frmMain.xmlWebService, pre-filling the text box when a
''' value already exists. The parent form is hidden on load and shown again on closing, so the
''' constructor must receive it before the form loads.
''' </summary>
Public Class frmOptions

    Private frmParent As Form

    Public Sub New(ByVal Parent As Form)
        MyBase.New()
        frmParent = Parent
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        If frmMain.xmlWebService <> "" Then Me.txtXMLWebService.Text = frmMain.xmlWebService
    End Sub

    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtXMLWebService.Focus()
        Cursor.Current = Cursors.Default
        frmParent.Hide()
    End Sub

    Private Sub txt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtXMLWebService.GotFocus
        ' inpSIP stays enabled only while the address box has focus.
        Me.inpSIP.Enabled = True
    End Sub

    Private Sub txt_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtXMLWebService.LostFocus
        Me.inpSIP.Enabled = False
    End Sub

    Private Sub frmOptions_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' This runs on every close, so the box's text replaces the stored address, even when it is
        ' empty.
        frmMain.xmlWebService = Me.txtXMLWebService.Text
        frmParent.Show()
    End Sub


End Class
