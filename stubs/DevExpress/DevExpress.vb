' Stand-in for the DevExpress WinForms controls, which no registry here serves: our own code on
' System.Windows.Forms, with only the members that PrintLabel's forms call. Look-and-feel, skin,
' appearance and alignment settings are only kept.

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True]
        [False]
    End Enum

    Public Enum HorzAlignment
        Near
    End Enum

    Public Enum VertAlignment
        Top
    End Enum
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Property SkinName As String
        Public Property SkinMaskColor As Color
    End Class

    Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        NoBorder
    End Enum
End Namespace

Namespace DevExpress.XtraEditors.TableLayout
    Public Class TableColumnDefinition
    End Class

    Public Class TableRowDefinition
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    Public Enum WaitAnimationOptions
        Panel
    End Enum

    Public Enum ImageLocation
        MiddleCenter
    End Enum

    Public Enum TileItemContentAlignment
        MiddleCenter
    End Enum

    Public Enum TileItemImageScaleMode
        ZoomInside
    End Enum

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
    End Class

    Public Class AppearanceObject
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
    End Class

    Public Class SimpleButtonImageOptions
        Private ReadOnly Button As SimpleButton

        Friend Sub New(button As SimpleButton)
            Me.Button = button
        End Sub

        Public Property AllowGlyphSkinning As Utils.DefaultBoolean
        Public Property Location As ImageLocation

        ''' <summary>
        ''' Image can only be set in this stub, and the value goes straight to the button's own
        ''' Image; in DevExpress, ImageOptions.Image can also be read back.
        ''' </summary>
        Public WriteOnly Property Image As Image
            Set(value As Image)
                Button.Image = value
            End Set
        End Property
    End Class

    Public Class SimpleButton
        Inherits Button

        Private ReadOnly Tips As New System.Windows.Forms.ToolTip With {.ShowAlways = True}

        Public Sub New()
            ImageOptions = New SimpleButtonImageOptions(Me)
        End Sub

        Public ReadOnly Property ImageOptions As SimpleButtonImageOptions
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceHovered As New AppearanceObject
        Public Property ButtonStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles

        ''' <summary>
        ''' ToolTip is write-only in this stub, while the DevExpress SimpleButton.ToolTip can also
        ''' be read.
        ''' </summary>
        Public WriteOnly Property ToolTip As String
            Set(value As String)
                Tips.SetToolTip(Me, value)
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraGrid
    ''' <summary>
    ''' Shows its MainView. DataSource fills that view at once: a DataTable as it is, any other list
    ''' as one column named "Column".
    ''' </summary>
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Private View As Views.Base.BaseView

        Public ReadOnly Property ViewCollection As New List(Of Views.Base.BaseView)

        ''' <summary>
        ''' MainView is write-only in this stub, unlike DevExpress, where the assigned view can be
        ''' read back.
        ''' </summary>
        Public WriteOnly Property MainView As Views.Base.BaseView
            Set(value As Views.Base.BaseView)
                View = value
                Controls.Add(value.ViewControl)
            End Set
        End Property

        ''' <summary>
        ''' DataSource is write-only in this stub, while the DevExpress GridControl.DataSource can
        ''' also be read.
        ''' </summary>
        Public WriteOnly Property DataSource As Object
            Set(value As Object)
                Dim table = TryCast(value, DataTable)
                If table Is Nothing Then
                    table = New DataTable
                    table.Columns.Add("Column")
                    For Each item In CType(value, IEnumerable)
                        table.Rows.Add(item)
                    Next
                End If
                View.Fill(table)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumn
        Friend Cell As DataGridViewColumn

        Public Property FieldName As String

        ''' <summary>
        ''' Visible is write-only in this stub, while a DevExpress GridColumn's Visible can also be
        ''' read.
        ''' </summary>
        Public WriteOnly Property Visible As Boolean
            Set(value As Boolean)
                Cell.Visible = value
            End Set
        End Property
    End Class

    Public Class GridColumnCollection
        Inherits ObjectModel.KeyedCollection(Of String, GridColumn)

        Protected Overrides Function GetKeyForItem(item As GridColumn) As String
            Return item.FieldName
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    ''' <summary>
    ''' A view of a DataTable: one column per field, and a row's handle is its index in the table.
    ''' </summary>
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Protected Table As DataTable

        Public Property GridControl As GridControl
        Public Property Name As String
        Public ReadOnly Property Columns As New Columns.GridColumnCollection

        Friend MustOverride ReadOnly Property ViewControl As Control

        Protected Friend MustOverride Sub ShowRows()

        Friend Sub Fill(table As DataTable)
            Me.Table = table
            Columns.Clear()
            For Each column As DataColumn In table.Columns
                Columns.Add(New Columns.GridColumn With {.FieldName = column.ColumnName})
            Next
            ShowRows()
        End Sub

        ''' <summary>
        ''' A handle outside the table throws in this stub, while DevExpress returns null for a row
        ''' handle that does not exist.
        ''' </summary>
        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Return Table.Rows(rowHandle)(fieldName)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum GridMultiSelectMode
        CheckBoxRowSelect
    End Enum

    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    Public Class GridOptionsSelection
        Public Property CheckBoxSelectorColumnWidth As Integer = 30
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As GridMultiSelectMode
        Public Property ShowCheckBoxSelectorInColumnHeader As Utils.DefaultBoolean
        Public Property ShowCheckBoxSelectorInGroupRow As Utils.DefaultBoolean
    End Class

    Public Class GridOptionsView
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowDetailButtons As Boolean
        Public Property ShowGroupPanel As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property WaitAnimationOptions As XtraEditors.WaitAnimationOptions
    End Class

    ''' <summary>
    ''' The rows in a DataGridView. With CheckBoxRowSelect, a first column of check boxes selects
    ''' rows; with ShowAutoFilterRow, the first grid row holds the filter text of each column.
    ''' </summary>
    Public Class GridView
        Inherits Base.BaseView

        Private WithEvents Grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}
        Private WithEvents HeaderBox As New CheckBox With {.Size = New Size(14, 14)}
        Private ReadOnly Selected As New List(Of Integer)
        Private CheckColumn As Boolean
        ' The grid index of the row of handle 0: 1 below the filter row.
        Private FirstRow As Integer

        Public Sub New()
            Grid.Controls.Add(HeaderBox)
        End Sub

        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView

        Friend Overrides ReadOnly Property ViewControl As Control
            Get
                Return Grid
            End Get
        End Property

        Protected Friend Overrides Sub ShowRows()
            Grid.Rows.Clear()
            Grid.Columns.Clear()
            Selected.Clear()
            HeaderBox.Checked = False
            Grid.RowHeadersVisible = OptionsView.ShowIndicator
            CheckColumn = OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            HeaderBox.Visible = CheckColumn AndAlso OptionsSelection.ShowCheckBoxSelectorInColumnHeader = Utils.DefaultBoolean.True
            If CheckColumn Then
                Grid.Columns.Add(New DataGridViewCheckBoxColumn With {.Width = OptionsSelection.CheckBoxSelectorColumnWidth})
                HeaderBox.Location = New Point((OptionsSelection.CheckBoxSelectorColumnWidth - HeaderBox.Width) \ 2, 4)
            End If
            For Each column In Columns
                column.Cell = Grid.Columns(Grid.Columns.Add(column.FieldName, column.FieldName))
                column.Cell.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            FirstRow = If(OptionsView.ShowAutoFilterRow, 1, 0)
            If OptionsView.ShowAutoFilterRow Then
                Dim filterRow As New DataGridViewRow With {.Frozen = True}
                For Each column As DataGridViewColumn In Grid.Columns
                    filterRow.Cells.Add(New DataGridViewTextBoxCell)
                Next
                Grid.Rows.Add(filterRow)
            End If
            For Each row As DataRow In Table.Rows
                Dim index = Grid.Rows.Add()
                For Each column In Columns
                    Grid(column.Cell.Index, index).Value = row(column.FieldName)
                Next
            Next
        End Sub

        ''' <summary>
        ''' The handles of the checked rows, in the order they were checked.
        ''' </summary>
        Public Function GetSelectedRows() As Integer()
            Return Selected.ToArray()
        End Function

        Private Sub Grid_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles Grid.CellBeginEdit
            e.Cancel = Not OptionsBehavior.Editable AndAlso e.RowIndex >= FirstRow AndAlso Not (CheckColumn AndAlso e.ColumnIndex = 0)
        End Sub

        Private Sub Grid_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Grid.CurrentCellDirtyStateChanged
            Grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Private Sub Grid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellValueChanged
            If e.RowIndex < FirstRow Then
                ' A row stays when its value in each column begins with that column's filter text.
                For handle = 0 To Table.Rows.Count - 1
                    Dim row = Table.Rows(handle)
                    Grid.Rows(handle + FirstRow).Visible = Columns.All(Function(column) row(column.FieldName).ToString().StartsWith(Convert.ToString(Grid(column.Cell.Index, 0).Value), StringComparison.CurrentCultureIgnoreCase))
                Next
            ElseIf CheckColumn AndAlso e.ColumnIndex = 0 Then
                Selected.Remove(e.RowIndex - FirstRow)
                If True.Equals(Grid(0, e.RowIndex).Value) Then Selected.Add(e.RowIndex - FirstRow)
            End If
        End Sub

        Private Sub HeaderBox_CheckedChanged(sender As Object, e As EventArgs) Handles HeaderBox.CheckedChanged
            For index = FirstRow To Grid.Rows.Count - 1
                If Grid.Rows(index).Visible Then Grid(0, index).Value = HeaderBox.Checked
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Tile
    Public Class TileViewItemElement
        Friend View As TileView
        Private ShownColumn As Columns.GridColumn

        Public Property ImageAlignment As XtraEditors.TileItemContentAlignment
        Public Property ImageScaleMode As XtraEditors.TileItemImageScaleMode
        Public Property Name As String
        Public Property Text As String
        Public Property TextAlignment As XtraEditors.TileItemContentAlignment

        Public Property Column As Columns.GridColumn
            Get
                Return ShownColumn
            End Get
            Set(value As Columns.GridColumn)
                ShownColumn = value
                View?.ShowRows()
            End Set
        End Property
    End Class

    Public Class TileViewOptionsTiles
        Public Property HorizontalContentAlignment As Utils.HorzAlignment
        Public Property ItemSize As Size
        Public Property Orientation As Orientation
        Public Property VerticalContentAlignment As Utils.VertAlignment
    End Class

    Public Class TileViewItem
        Public Property RowHandle As Integer
    End Class

    Public Class TileViewItemClickEventArgs
        Inherits EventArgs

        Public Property Item As TileViewItem
    End Class

    ''' <summary>
    ''' One button per row; a tile shows, per TileTemplate element, the value of the column that the
    ''' element names, or its text until a column is named.
    ''' </summary>
    Public Class TileView
        Inherits Base.BaseView

        Private ReadOnly Panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}

        Public ReadOnly Property OptionsTiles As New TileViewOptionsTiles
        Public ReadOnly Property TileColumns As New List(Of XtraEditors.TableLayout.TableColumnDefinition)
        Public ReadOnly Property TileRows As New List(Of XtraEditors.TableLayout.TableRowDefinition)
        Public ReadOnly Property TileTemplate As New List(Of TileViewItemElement)

        Public Event ItemClick(sender As Object, e As TileViewItemClickEventArgs)

        Friend Overrides ReadOnly Property ViewControl As Control
            Get
                Return Panel
            End Get
        End Property

        Protected Friend Overrides Sub ShowRows()
            For Each antigo In Panel.Controls.Cast(Of Control).ToArray()
                antigo.Dispose()
            Next
            For Each element In TileTemplate
                element.View = Me
            Next
            For handle = 0 To Table.Rows.Count - 1
                Dim row = Table.Rows(handle)
                Dim item As New TileViewItem With {.RowHandle = handle}
                Dim tile As New Button With {.Size = OptionsTiles.ItemSize, .Text = String.Join(Environment.NewLine, TileTemplate.Select(Function(element) If(element.Column Is Nothing, element.Text, row(element.Column.FieldName))))}
                AddHandler tile.Click, Sub() RaiseEvent ItemClick(Me, New TileViewItemClickEventArgs With {.Item = item})
                Panel.Controls.Add(tile)
            Next
        End Sub
    End Class
End Namespace
