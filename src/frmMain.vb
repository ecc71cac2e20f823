Imports System.Windows.Forms
Imports System.Data

Public Class frmMain

    Public Shared ds As New DataSet
    Public Shared dataSource As String = "\Program Files\MitaRoNET\feedback.xml"
    Public Shared dataSchema As String = "\Program Files\MitaRoNET\feedback.xsd"
    ' Set from Options; while it is empty, Synchronize posts to the web service's default address.
    Public Shared xmlWebService As String
    Private m_PartLookup As New ArrayList
    Private m_StoreSectionLookup As New ArrayList
    Private m_DefectTypeLookup As New ArrayList


    Public Shared Sub Main()
        ' The splash shows while the main form loads its data, and closes once the form is built.
        Dim splash As New frmSplash()
        splash.Show()
        Application.DoEvents()
        Dim main As New frmMain()
        splash.Close()
        Application.Run(main)
    End Sub

#Region " Add your code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The schema is read before the data so the columns get their declared types. Reading the
        ' data first would infer the columns from the XML.
        ds.ReadXmlSchema(dataSchema)
        ds.ReadXml(dataSource)

        'Initialize our lookup values
        With m_PartLookup
            ' The position of each entry is the value saved in the data, so new entries must go on
            ' the end. Reordering or inserting would relabel every saved item.
            .Add("Table(A)")
            .Add("Ext.Paint(B)")
            .Add("Wall Paint C")
            .Add("Furniture(D)")
            .Add("Floor Matt A")
            .Add("Carpet(B)")
            .Add("Cooler(Water)")
            .Add("Juice(A)")
            .Add("Drink(B)")
            .Add("Food(C)")
            .Add("Snack(Pump)")
        End With

        With m_StoreSectionLookup
            .Add("Front(Lobby)")
            .Add("Parking(Lot)")
            .Add("Back(Floor)")
            .Add("Kitchen")
            .Add("Freezer")
            .Add("Office")
        End With

        With m_DefectTypeLookup
            .Add("Cosmetic")
            .Add("Minor")
            .Add("Major")
            .Add("Critical")
        End With

        ' This must come after the lookups are filled, because the list view maps each row through
        ' them.
        PopulateListview()

    End Sub
#End Region

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub mitNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mitNew.Click
        Dim frmItem As frmItem
        Dim item As New Item

        'Show a new "feedback" item form to get data from the user
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        frmItem = New frmItem(Me, item)
        frmItem.ShowDialog()

        'Populate our list view with the current data
        PopulateListview()

    End Sub

    Private Sub mitOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mitOpen.Click
        Dim frmItem As frmItem
        Dim item As New Item

        ' Nothing is selected, so there is no item to open.
        If Me.lvwItems.SelectedIndices.Count = 0 Then Exit Sub

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        item.GetByID(Me.lvwItems.Items(Me.lvwItems.SelectedIndices(0)).Text)

        frmItem = New frmItem(Me, item)
        frmItem.ShowDialog()

        'Populate our list view with the current data
        PopulateListview()

    End Sub

    Private Sub mitToolsAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mitToolsAbout.Click
        Dim f As frmAbout
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        f = New frmAbout(Me)
        f.ShowDialog()
    End Sub

    Private Sub mitToolsOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mitToolsOptions.Click
        Dim f As frmOptions
        f = New frmOptions(Me)
        f.ShowDialog()

    End Sub

    Private Sub mitToolsSynchronize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mitToolsSynchronize.Click

        If Synchronize() Then
            MsgBox("Feedback synchronized using XML Web Services!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Feedback Anyplace")
        Else
            MsgBox("Feedback could not be synchronized!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Feedback Anyplace")
        End If

    End Sub

    ''' <summary>
    ''' Returns whether the web service stored the rows; an unreachable server counts as not stored.
    ''' </summary>
    Private Function Synchronize() As Boolean
        Dim feedbackWebService As wsFeedback.feedback
        Dim result As Boolean
        Dim user As String

        'Hard coded for now...
        user = "demouser"

        'Push data to web service using our active dataset
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        feedbackWebService = New wsFeedback.feedback()
        If xmlWebService <> "" Then feedbackWebService.Url = xmlWebService
        ' The whole shared dataset is sent, not only rows changed since the last sync.
        Try
            result = feedbackWebService.InsertFeedback(ds, user)
        Catch ex As System.Net.WebException
            result = False
        End Try
        System.Windows.Forms.Cursor.Current = Cursors.Default
        Return result

    End Function

    Private Sub PopulateListview()
        Dim dataRow As DataRow
        Dim newItem As ListViewItem

        'First, delete the current list of items
        Me.lvwItems.Items.Clear()

        For Each dataRow In ds.Tables("Feedback").Rows

            'Insert a new list view item
            newItem = New ListViewItem

            ' The ID goes in the first column, which has zero width, so it stays hidden. Open and
            ' Delete read it back from the item's Text to find the row.
            newItem.Text = CType(dataRow("ID"), String)
            ' Each stored StoreSection, Part and DefectType value is a zero-based index into its
            ' lookup list, so a row with StoreSection 3 shows "Kitchen". An index past the end of
            ' a list throws, and the whole refresh stops.
            newItem.SubItems.Add(m_StoreSectionLookup.Item(CType(dataRow("StoreSection"), Integer)).ToString)
            newItem.SubItems.Add(m_PartLookup.Item(CType(dataRow("Part"), Integer)).ToString)
            newItem.SubItems.Add(m_DefectTypeLookup.Item(CType(dataRow("DefectType"), Integer)).ToString)

            Me.lvwItems.Items.Add(newItem)

        Next dataRow

    End Sub

    Private Sub mitDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mitDelete.Click
        Dim item As New Item

        If Me.lvwItems.SelectedIndices.Count = 0 Then Exit Sub

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        item.DeleteByID(Me.lvwItems.Items(Me.lvwItems.SelectedIndices(0)).Text)

        'Populate our list view with the current data
        PopulateListview()

        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

End Class
