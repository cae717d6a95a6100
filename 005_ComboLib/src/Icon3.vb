Imports DS_Definition
Imports DS_Definition.PJ_DSTableAdapters

''' <summary>
''' Three icon selectors, for the project, the programmer and the error type, filled from PJ_DS's
''' PJ_Project, PJ_Prog and PJ_ErrorType. Entry 0 of each is the empty choice "Icon0"; entry n is
''' row n - 1 of its table.
''' </summary>
Public Class Icon3

    ''' <summary>Which table AddNewIcon refills: set by the form that inserted a new icon.</summary>
    Public Enum RefreshType
        OnErr
        OnProg
        OnPro
    End Enum
    Public Shared OnNew As RefreshType

    Private DS As PJ_DS
    Private TypeTA As PJ_ErrorTypeTableAdapter
    Private ProgTA As PJ_ProgTableAdapter
    Private ProjTA As PJ_ProjectTableAdapter
    ''' <summary>The picture of the empty choice.</summary>
    Private EmptyIcon As Image

    Public Sub ResourceLoad()
        EmptyIcon = New Bitmap(16, 16)
    End Sub

    ''' <summary>Fills the selectors from the data set and keeps the adapters for AddNewIcon.</summary>
    Public Sub InitialLoad(ByVal DataSet As PJ_DS, ByVal TypeAdapter As PJ_ErrorTypeTableAdapter, ByVal ProgAdapter As PJ_ProgTableAdapter, ByVal ProjAdapter As PJ_ProjectTableAdapter)
        DS = DataSet
        TypeTA = TypeAdapter
        ProgTA = ProgAdapter
        ProjTA = ProjAdapter
        FillBox(cbType, DS.PJ_ErrorType)
        FillBox(cbProg, DS.PJ_Prog)
        FillBox(cbProj, DS.PJ_Project)
    End Sub

    Private Shared Sub FillBox(ByVal Box As ComboBox, ByVal Table As DataTable)
        Dim Keep As Integer = Math.Max(Box.SelectedIndex, 0)
        Box.Items.Clear()
        Box.Items.Add("Icon0")
        For Each Row As DataRow In Table.Rows
            Box.Items.Add(CStr(Row(1)))
        Next
        Box.SelectedIndex = Math.Min(Keep, Box.Items.Count - 1)
    End Sub

    ''' <summary>Refills the table that OnNew names through its adapter and shows the new entry.</summary>
    Public Sub AddNewIcon()
        Dim Box As ComboBox, Table As DataTable
        Select Case OnNew
            Case RefreshType.OnErr : TypeTA.Fill(DS.PJ_ErrorType) : Box = cbType : Table = DS.PJ_ErrorType
            Case RefreshType.OnProg : ProgTA.Fill(DS.PJ_Prog) : Box = cbProg : Table = DS.PJ_Prog
            Case Else : ProjTA.Fill(DS.PJ_Project) : Box = cbProj : Table = DS.PJ_Project
        End Select
        Dim OldCount As Integer = Box.Items.Count
        FillBox(Box, Table)
        If Box.Items.Count > OldCount Then Box.SelectedIndex = Box.Items.Count - 1
    End Sub

    ''' <summary>True while any selector has the empty choice; then the user is told so when asked.</summary>
    Public Function IsIconSetting(ByVal ShowMessage As Boolean) As Boolean
        If cbType.SelectedIndex > 0 And cbProg.SelectedIndex > 0 And cbProj.SelectedIndex > 0 Then Return False
        If ShowMessage Then MsgBox("Выберите иконки проекта, программиста и типа задачи.", MsgBoxStyle.Exclamation)
        Return True
    End Function

    ''' <summary>The chosen row of Table, or Nothing for the empty choice.</summary>
    Private Shared Function Chosen(ByVal Box As ComboBox, ByVal Table As DataTable) As DataRow
        If Table Is Nothing OrElse Box.SelectedIndex < 1 Then Return Nothing
        Return Table.Rows(Box.SelectedIndex - 1)
    End Function

    ''' <summary>Selects the entry whose key is Key; 0 or an unknown key selects the empty choice.</summary>
    Private Shared Sub Choose(ByVal Box As ComboBox, ByVal Table As DataTable, ByVal Key As Integer)
        If Table Is Nothing Then Exit Sub
        Box.SelectedIndex = 0
        For i As Integer = 0 To Table.Rows.Count - 1
            If Table.Rows(i)("i") = Key Then Box.SelectedIndex = i + 1
        Next
    End Sub

    Private Function Table(ByVal Box As ComboBox) As DataTable
        If DS Is Nothing Then Return Nothing
        If Box Is cbType Then Return DS.PJ_ErrorType
        If Box Is cbProg Then Return DS.PJ_Prog
        Return DS.PJ_Project
    End Function

    Private Function Key(ByVal Box As ComboBox) As Integer
        Dim Row As DataRow = Chosen(Box, Table(Box))
        If Row Is Nothing Then Return 0
        Return Row("i")
    End Function

    Private Function Icon(ByVal Box As ComboBox) As Byte()
        Dim Row As DataRow = Chosen(Box, Table(Box))
        If Row Is Nothing OrElse Row.IsNull(2) Then Return Nothing
        Return Row(2)
    End Function

    Public Property CurTypeKey() As Integer
        Get
            Return Key(cbType)
        End Get
        Set(ByVal value As Integer)
            Choose(cbType, Table(cbType), value)
        End Set
    End Property

    Public Property CurProgKey() As Integer
        Get
            Return Key(cbProg)
        End Get
        Set(ByVal value As Integer)
            Choose(cbProg, Table(cbProg), value)
        End Set
    End Property

    Public Property CurProjKey() As Integer
        Get
            Return Key(cbProj)
        End Get
        Set(ByVal value As Integer)
            Choose(cbProj, Table(cbProj), value)
        End Set
    End Property

    Public ReadOnly Property CurTypeIcon() As Byte()
        Get
            Return Icon(cbType)
        End Get
    End Property

    Public ReadOnly Property CurProgIcon() As Byte()
        Get
            Return Icon(cbProg)
        End Get
    End Property

    Public ReadOnly Property CurProjIcon() As Byte()
        Get
            Return Icon(cbProj)
        End Get
    End Property

    Public ReadOnly Property CurTypeDS_Index() As Integer
        Get
            Return cbType.SelectedIndex - 1
        End Get
    End Property

    Public ReadOnly Property CurProgDS_Index() As Integer
        Get
            Return cbProg.SelectedIndex - 1
        End Get
    End Property

    Public ReadOnly Property CurProjDS_Index() As Integer
        Get
            Return cbProj.SelectedIndex - 1
        End Get
    End Property

    Public ReadOnly Property CurTypeName() As String
        Get
            Return cbType.Text
        End Get
    End Property

    Public ReadOnly Property CurProgName() As String
        Get
            Return cbProg.Text
        End Get
    End Property

    Public ReadOnly Property CurProjName() As String
        Get
            Return cbProj.Text
        End Get
    End Property

    ''' <summary>Each entry shows its icon, then its name; the empty choice shows a blank picture.</summary>
    Private Sub Box_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) Handles cbType.DrawItem, cbProg.DrawItem, cbProj.DrawItem
        If e.Index < 0 Then Exit Sub
        Dim Box As ComboBox = sender
        e.DrawBackground()
        Dim Row As DataRow = If(e.Index = 0, Nothing, Table(Box).Rows(e.Index - 1))
        If Row Is Nothing OrElse Row.IsNull(2) Then
            If EmptyIcon IsNot Nothing Then e.Graphics.DrawImage(EmptyIcon, e.Bounds.Left, e.Bounds.Top)
        Else
            Try
                e.Graphics.DrawIcon(New Icon(New IO.MemoryStream(CType(Row(2), Byte())), 16, 16), New Rectangle(e.Bounds.Left, e.Bounds.Top, 16, 16))
            Catch ex As ArgumentException
            End Try
        End If
        e.Graphics.DrawString(Box.Items(e.Index), e.Font, New SolidBrush(e.ForeColor), e.Bounds.Left + 18, e.Bounds.Top)
    End Sub
End Class
