' Lets the user edit one Item while its parent form is hidden. The constructor copies the item's
' list positions and text into the controls, Load hides the parent, and Closing copies the
' controls back, saves the item and shows the parent again. The soft input panel is switched on
' when Scope ID gets focus and off when it loses it, and the tab control is resized to match.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Microsoft.WindowsCE.Forms

Public Class frmItem

    Private frmParent As System.Windows.Forms.Form
    Private Item As Item

    Public Sub New(ByVal Parent As Form, ByVal Item As Item)

        MyBase.New()

        Me.frmParent = Parent
        Me.Item = Item

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        If Item.NewItem Then
            ' A new item starts at the first entry of every list, and the Notes box keeps its
            ' designed text.
            Me.cboDefectScope.SelectedIndex = 0
            Me.cboDefectType.SelectedIndex = 0
            Me.cboPart.SelectedIndex = 0
            Me.cboStoreSection.SelectedIndex = 0
            Me.txtScopeID.Text = ""
        Else
            ' Stored values are used directly as list positions, so each must fall within its
            ' combo's item count or setting SelectedIndex throws.
            Me.cboDefectScope.SelectedIndex = Me.Item.DefectScope
            Me.cboDefectType.SelectedIndex = Me.Item.DefectType
            Me.cboPart.SelectedIndex = Me.Item.Part
            Me.cboStoreSection.SelectedIndex = Me.Item.StoreSection
            Me.txtScopeID.Text = Me.Item.ScopeID
            Me.txtNotes.Text = Me.Item.RichInk
        End If

    End Sub

    Private Sub frmItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Cursor.Current = Cursors.Default
        ' The parent is shown again in Closing, so only one of the two forms is visible at a time.
        frmParent.Hide()
    End Sub


    Private Sub txt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScopeID.GotFocus
        Me.inpSIP.Enabled = True
    End Sub
    Private Sub txt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScopeID.LostFocus
        Me.inpSIP.Enabled = False
    End Sub
    Private Sub inpSIP_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles inpSIP.EnabledChanged
        If Me.inpSIP.Enabled Then
            ' The 80 pixels between 246 and 166 leave room for the input panel.
            Me.tabControl.Height = 166
        Else
            Me.tabControl.Height = 246
        End If
    End Sub

    ''' <summary>
    ''' The Edit menu acts on the text box that has the focus, Scope ID or Notes.
    ''' </summary>
    Private Sub mitEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mitEditUndo.Click, mitEditCut.Click, mitEditCopy.Click, mitPaste.Click, mitClear.Click
        Dim txt As TextBox = TryCast(Me.ActiveControl, TextBox)
        If txt Is Nothing Then Exit Sub
        If sender Is Me.mitEditUndo Then
            txt.Undo()
        ElseIf sender Is Me.mitEditCut Then
            txt.Cut()
        ElseIf sender Is Me.mitEditCopy Then
            txt.Copy()
        ElseIf sender Is Me.mitPaste Then
            txt.Paste()
        Else
            ' This is the Clear item: it deletes only the selected text.
            txt.SelectedText = ""
        End If
    End Sub

    Private Sub frmItem_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Cursor.Current = Cursors.WaitCursor

        ' Closing is never cancelled, so every close saves the item; an empty combo selection is
        ' stored as -1.
        Me.Item.StoreSection = Me.cboStoreSection.SelectedIndex
        Me.Item.Part = Me.cboPart.SelectedIndex
        Me.Item.DefectScope = Me.cboDefectScope.SelectedIndex
        Me.Item.ScopeID = Me.txtScopeID.Text
        Me.Item.DefectType = Me.cboDefectType.SelectedIndex
        Me.Item.RichInk = Me.txtNotes.Text
        Me.Item.Save()

        Cursor.Current = Cursors.Default
        Me.frmParent.Show()

    End Sub

End Class
