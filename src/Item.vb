Imports System.IO
''' <summary>
''' Each Item maps to one row of the Feedback table in the shared frmMain.ds, and every Save or
''' delete rewrites the whole frmMain.dataSource file.
''' </summary>
Public Class Item
    'Description: Item class used to business entity for our application and connect with to the datalayer

    Private m_ID As String
    Private m_StoreSection As Integer
    Private m_Part As Integer
    Private m_DefectScope As Integer
    Private m_ScopeID As String
    Private m_DefectType As Integer
    Private m_RichInk As String
    Private m_NewItem As Boolean
    ' One generator for all items, so IDs made within the same clock tick still differ.
    Private Shared m_Random As New Random


    Public Property NewItem() As Boolean
        Get
            Return m_NewItem
        End Get
        Set(ByVal Value As Boolean)
            m_NewItem = Value
        End Set
    End Property

    Public ReadOnly Property ID() As String
        Get
            Return m_ID
        End Get
    End Property

    Public Property StoreSection() As Integer
        Get
            Return m_StoreSection
        End Get
        Set(ByVal Value As Integer)
            m_StoreSection = Value
        End Set
    End Property

    Public Property Part() As Integer
        Get
            Return m_Part
        End Get
        Set(ByVal Value As Integer)
            m_Part = Value
        End Set
    End Property

    Public Property DefectScope() As Integer
        Get
            Return m_DefectScope
        End Get
        Set(ByVal Value As Integer)
            m_DefectScope = Value
        End Set
    End Property

    Public Property ScopeID() As String
        Get
            Return m_ScopeID
        End Get
        Set(ByVal Value As String)
            m_ScopeID = Value
        End Set
    End Property

    Public Property DefectType() As Integer
        Get
            Return m_DefectType
        End Get
        Set(ByVal Value As Integer)
            m_DefectType = Value
        End Set
    End Property

    Public Property RichInk() As String
        Get
            Return m_RichInk
        End Get
        Set(ByVal Value As String)
            m_RichInk = Value
        End Set
    End Property

    ''' <summary>
    ''' A new item gets a fresh ID and NewItem True, so Save adds a row instead of looking one up.
    ''' </summary>
    Public Sub New()
        'get new guid
        m_ID = NewGuid.ToString()
        m_NewItem = True
    End Sub

    Public Sub Save()
        ' ID is spliced into the filter in quotes, so it must not contain a single quote.
        Dim expression As String = "ID = '" & m_ID & "'"
        Dim dr As DataRow
        ' An existing item's row must already be loaded in ds, or Select(expression)(0) throws.
        If m_NewItem Then
            dr = frmMain.ds.Tables("Feedback").NewRow()
        Else
            dr = frmMain.ds.Tables("Feedback").Select(expression)(0)
        End If
        dr("ID") = m_ID
        dr("StoreSection") = m_StoreSection
        dr("Part") = m_Part
        dr("DefectScope") = m_DefectScope
        dr("ScopeID") = m_ScopeID
        dr("DefectType") = m_DefectType
        dr("RichInk") = m_RichInk

        ' The row is added only after all fields are filled, and only for new items, because an
        ' existing row is edited in place. Once added, the item is no longer new, so a later Save
        ' edits that row.
        If m_NewItem Then frmMain.ds.Tables("Feedback").Rows.Add(dr)
        m_NewItem = False
        frmMain.ds.AcceptChanges()

        frmMain.ds.WriteXml(frmMain.dataSource) 'write to source file
    End Sub

    Public Function GetAll() As DataSet
        ' Clear first so ReadXml does not append the file's rows to those already in memory.
        frmMain.ds.Clear()

        frmMain.ds.ReadXml(frmMain.dataSource) 'read from source file
        Return frmMain.ds
    End Function

    ''' <summary>
    ''' This reads only rows already in ds, so GetAll or Save must have run first. It sets NewItem
    ''' False so a later Save updates this row.
    ''' </summary>
    Public Sub GetByID(ByVal ID As String)
        Dim expression As String
        expression = "ID = '" & ID & "'"
        Dim dr As DataRow
        dr = frmMain.ds.Tables("Feedback").Select(expression)(0)

        m_ID = dr("ID").ToString
        ' An empty or non-numeric cell makes CInt throw.
        m_StoreSection = CInt(dr("StoreSection").ToString)
        m_Part = CInt(dr("Part").ToString)
        m_DefectScope = CInt(dr("DefectScope").ToString)
        m_ScopeID = dr("ScopeID").ToString
        m_DefectType = CInt(dr("DefectType").ToString)
        m_RichInk = dr("RichInk").ToString
        m_NewItem = False
    End Sub

    Public Sub DeleteByID(ByVal ID As String)
        Dim expression As String
        expression = "ID = '" & ID & "'"
        Dim dr As DataRow
        ' If no row matches, this throws before anything is removed or written.
        dr = frmMain.ds.Tables("Feedback").Select(expression)(0)
        frmMain.ds.Tables("Feedback").Rows.Remove(dr)
        frmMain.ds.AcceptChanges()

        frmMain.ds.WriteXml(frmMain.dataSource) 'write to source file
    End Sub

    Private Function NewGuid() As Guid
        ' The Guid(Byte()) constructor needs exactly 16 bytes.
        Dim bytes(15) As Byte
        'get some random bytes
        m_Random.NextBytes(bytes)
        Return New Guid(bytes)
    End Function


End Class
