' Stand-in for the DevExpress XtraGrid (GridControl, GridView, GridColumn) of DevExpress
' WinForms, built on a WinForms DataGridView with only the members that the screens use.
Imports System.ComponentModel
Imports System.Linq

Namespace DevExpress.XtraGrid
    ''' <summary>Shows its DataSource through its MainView.</summary>
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Private mMainView As Views.Base.BaseView
        Private mDataSource As Object

        Public ReadOnly Property ViewCollection As New ViewRepositoryCollection

        Public Property MainView As Views.Base.BaseView
            Get
                Return mMainView
            End Get
            Set(value As Views.Base.BaseView)
                If mMainView IsNot Nothing Then Controls.Remove(mMainView.Grid)
                mMainView = value
                If value IsNot Nothing Then
                    Controls.Add(value.Grid)
                    value.Bind(mDataSource)
                End If
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                mDataSource = value
                If mMainView IsNot Nothing Then mMainView.Bind(value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ViewRepositoryCollection
        Inherits List(Of Views.Base.BaseView)
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        ''' <summary>The WinForms grid that shows this view inside its GridControl.</summary>
        Friend ReadOnly Grid As New DataGridView With {
            .Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .MultiSelect = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect}

        Public Property Name As String
        Public Property GridControl As GridControl

        Friend MustOverride Sub Bind(source As Object)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs

        Public Sub New(focusedRowHandle As Integer)
            Me.FocusedRowHandle = focusedRowHandle
        End Sub

        ''' <summary>The index of the newly focused row; negative when none is focused.</summary>
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DetailMode
        Classic
    End Enum

    Public Class GridView
        Inherits Base.BaseView

        Private ReadOnly mCaption As New Label With {.Dock = DockStyle.Top, .Visible = False,
            .TextAlign = ContentAlignment.MiddleCenter}
        Private mFocusedRow As Integer = -1

        ''' <summary>
        ''' The event arguments here carry only the new FocusedRowHandle, with -1 for no row.
        ''' DevExpress also passes PrevFocusedRowHandle and marks no row with
        ''' GridControl.InvalidRowHandle.
        ''' </summary>
        Public Event FocusedRowChanged As Base.FocusedRowChangedEventHandler

        Public Sub New()
            OptionsView = New GridOptionsView(mCaption)
            AddHandler Grid.CurrentCellChanged, Sub() UpdateFocusedRow()
            AddHandler Grid.ParentChanged, Sub() Grid.Parent?.Controls.Add(mCaption)
        End Sub

        Public ReadOnly Property Columns As New GridColumnCollection
        Public ReadOnly Property OptionsView As GridOptionsView
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail

        Public Property ViewCaption As String
            Get
                Return mCaption.Text
            End Get
            Set(value As String)
                mCaption.Text = value
            End Set
        End Property

        ''' <summary>One column per visible GridColumn, in VisibleIndex order.</summary>
        Friend Overrides Sub Bind(source As Object)
            Grid.DataSource = Nothing
            Grid.Columns.Clear()
            For Each column In Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex)
                Grid.Columns.Add(New DataGridViewTextBoxColumn With {
                    .Name = column.Name, .HeaderText = column.Caption, .DataPropertyName = column.FieldName,
                    .Width = column.Width, .ReadOnly = Not column.OptionsColumn.AllowEdit,
                    .Resizable = If(column.OptionsColumn.FixedWidth, DataGridViewTriState.False, DataGridViewTriState.NotSet)})
            Next
            Grid.DataSource = source
            UpdateFocusedRow()
        End Sub

        Private ReadOnly Property View As DataView
            Get
                Dim source = Grid.DataSource
                If TypeOf source Is DataTable Then Return CType(source, DataTable).DefaultView
                Return TryCast(source, DataView)
            End Get
        End Property

        ''' <summary>
        ''' The grid's current row, or the first row while the grid has not yet made one current.
        ''' </summary>
        Private Sub UpdateFocusedRow()
            Dim rowCount = If(View Is Nothing, 0, View.Count)
            Dim focused = If(Grid.CurrentRow IsNot Nothing, Grid.CurrentRow.Index, If(rowCount > 0, 0, -1))
            If focused >= rowCount Then focused = -1
            If focused = mFocusedRow Then Return
            mFocusedRow = focused
            RaiseEvent FocusedRowChanged(Me, New Base.FocusedRowChangedEventArgs(focused))
        End Sub

        Public Function GetFocusedDataRow() As DataRow
            If mFocusedRow < 0 Then Return Nothing
            If mFocusedRow < Grid.Rows.Count Then Return CType(Grid.Rows(mFocusedRow).DataBoundItem, DataRowView).Row
            Return View(mFocusedRow).Row
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Dim row = GetFocusedDataRow()
            Return If(row Is Nothing, Nothing, row(fieldName))
        End Function
    End Class

    Public Class GridOptionsView
        Private ReadOnly mCaption As Label

        Friend Sub New(caption As Label)
            mCaption = caption
        End Sub

        ''' <summary>
        ''' ShowAutoFilterRow and ShowGroupPanel are only stored here, while DevExpress shows the
        ''' auto filter row and the group panel according to them.
        ''' </summary>
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowGroupPanel As Boolean = True

        Public Property ShowViewCaption As Boolean
            Get
                Return mCaption.Visible
            End Get
            Set(value As Boolean)
                mCaption.Visible = value
            End Set
        End Property
    End Class

    Public Class GridOptionsDetail
        ''' <summary>
        ''' DetailMode is only stored here, since this grid shows no detail views.
        ''' </summary>
        Public Property DetailMode As DetailMode
    End Class

    Public Class GridColumnCollection
        Inherits List(Of Columns.GridColumn)
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumn
        Inherits Component

        Public Property Caption As String
        Public Property FieldName As String
        Public Property Name As String
        ''' <summary>
        ''' Visible and VisibleIndex are kept apart here, and Bind shows a column only when Visible
        ''' is True. In DevExpress, setting one of them changes the other.
        ''' </summary>
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
        Public ReadOnly Property OptionsColumn As New OptionsColumn
    End Class

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property FixedWidth As Boolean
    End Class
End Namespace
