' Adapts a CheckedListBox to IDataGridViewEditingControl so a cCellaDgvCheckedListBox cell can be
' edited in place. The cell fills the items and stores its raw value in Tag before editing. The
' formatted value the grid reads back is that Tag, so the check states chosen here are not part of
' the returned value. Style, row index and grid reference are held only as the interface requires.
Imports System.Windows.Forms
Imports System.Drawing.Design
Imports System.Drawing

Public Class cCheckedListBoxEditingControl
    Inherits CheckedListBox
    Implements IDataGridViewEditingControl

    Private mDataGridView As DataGridView
    ''' <summary>
    ''' Nothing in this class sets the flag to True; only the grid writes it, through
    ''' EditingControlValueChanged.
    ''' </summary>
    Private mValueChanged As Boolean = False
    Private mRowIndex As Integer

    Public Sub New()
        MyBase.New
    End Sub


    Public Property EditingControlFormattedValue() As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            ' Returns the cell value that cCellaDgvCheckedListBox stored in Tag, unchanged by any
            ' checking done in the list.
            Return Me.Tag
        End Get
        Set(ByVal value As Object)

        End Set
    End Property


    Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        Return EditingControlFormattedValue
    End Function

    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        ' Unlike the date picker, the cell colours go straight onto the list's own text and
        ' background.
        Me.Font = dataGridViewCellStyle.Font

        Me.ForeColor = dataGridViewCellStyle.ForeColor

        Me.BackColor = dataGridViewCellStyle.BackColor
    End Sub

    Public Property EditingControlRowIndex() As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return mRowIndex
        End Get
        Set(ByVal value As Integer)
            mRowIndex = value
        End Set
    End Property

    Public Function EditingControlWantsInputKey(ByVal key As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
        ' Masking with Keys.KeyCode drops Shift, Ctrl and Alt, so Shift+Down still matches Down.
        Select Case key And Keys.KeyCode
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down, Keys.Home,
                 Keys.End, Keys.PageDown, Keys.PageUp
                ' Arrow, Home, End and Page keys move the selection inside the list instead of
                ' changing the grid's current cell.
                Return True
            Case Else
                ' Any other key goes to the list only when the grid does not want it itself.
                Return Not dataGridViewWantsInputKey
        End Select
    End Function

    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit

    End Sub


    Public Property EditingControlDataGridView() As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return mDataGridView
        End Get
        Set(ByVal value As DataGridView)
            mDataGridView = value
        End Set
    End Property

    Public Property EditingControlValueChanged() As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return mValueChanged
        End Get
        Set(ByVal value As Boolean)
            mValueChanged = value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor() As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return MyBase.Cursor
        End Get
    End Property

    Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            ' The control keeps its position and size when its value changes.
            Return False
        End Get
    End Property


End Class
