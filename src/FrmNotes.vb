''' <summary>
''' The constructor only runs designer setup, which just sets the form's title.
''' </summary>
Public Class FrmNotes

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub


End Class
