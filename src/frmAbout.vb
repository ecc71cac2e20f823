Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Web
Imports System.Windows.Forms

Public Class frmAbout

    ''' <summary>
    ''' Calling form. It is hidden while this form is open and shown again when this form closes.
    ''' </summary>
    Private frmParent As Form

    ''' <summary>
    ''' Parent must not be Nothing, because Load and Closing both call methods on it.
    ''' </summary>
    Public Sub New(ByVal Parent As Form)
        MyBase.New()

        Me.frmParent = Parent
        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " Events "

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Clears any wait cursor left on while this form was opening.
        Cursor.Current = Cursors.Default
        Me.frmParent.Hide()

    End Sub

    '****************************************************
    ' Purpose: respond to a click on the website link.
    ' Inputs : None
    '
    ' Assumes: None
    '
    ' Effects: Opens http://www.MitaRo.net in the system's web browser,
    '          showing the wait cursor meanwhile
    '****************************************************
    Private Sub pnlURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlURL.Click, lblURL.Click

        Try
            Cursor.Current = Cursors.WaitCursor
            Process.Start("http://www.MitaRo.net")
        Catch ex As Exception
            MessageBox.Show("Could not open web page!")
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every close, so the parent hidden in Load becomes visible again.
    ''' </summary>
    Private Sub frmAbout_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Me.frmParent.Show()

    End Sub

#End Region

End Class
