' Lets a DataGridView cell be edited with a date picker by adapting DateTimePicker to
' IDataGridViewEditingControl. The grid hands the control its row, grid and cell style through the
' interface members. It reads the edited date back as a short date string. Each change of the
' picker's Value sets the changed flag and marks the grid's current cell dirty, so the grid knows
' there is a pending edit to commit. The picker and the cell that hosts it both take their display
' pattern from DateFormatHelper.GetDateFormat.
Imports System.Windows.Forms
Imports System.Drawing.Design
Imports System.Drawing

Public Class cCalendarioEditingControl
    Inherits DateTimePicker
    Implements IDataGridViewEditingControl

    ''' <summary>
    ''' Grid that owns this control. OnValueChanged calls into it, so it must be assigned before the
    ''' picker's Value changes.
    ''' </summary>
    Private mControlloDataDataGridView As DataGridView
    ''' <summary>
    ''' Set only by OnValueChanged or by the grid through EditingControlValueChanged, which can
    ''' clear it again.
    ''' </summary>
    Private mControlloValoreAlterato As Boolean = False
    Private mControlloIndiceRiga As Integer


    Public Sub New()
        Me.Format = DateTimePickerFormat.Custom
        ' The picker displays this custom pattern, but the formatted values below use the
        ' culture's short date pattern.
        Me.CustomFormat = DateFormatHelper.GetDateFormat()
    End Sub
    Public Property EditingControlFormattedValue() As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            ' Uses the current culture's short date pattern, not CustomFormat.
            Return Me.Value.ToShortDateString()
        End Get
        Set(value As Object)
            ' Text that DateTime.Parse cannot read leaves Value unchanged, because the exception
            ' is swallowed below.
            Try
                Me.Value = DateTime.Parse(value)

            Catch ex As Exception
                'in edit mode ignore invalid data
            End Try
        End Set
    End Property

    Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        Return Me.Value.ToShortDateString()
    End Function

    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        ' Only the font and the drop-down calendar's colours follow the cell style; the picker's
        ' own text box colours are left as they are.
        Me.Font = dataGridViewCellStyle.Font
        Me.CalendarForeColor = dataGridViewCellStyle.ForeColor
        Me.CalendarMonthBackground = dataGridViewCellStyle.BackColor

    End Sub

    Public Property EditingControlRowIndex() As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return mControlloIndiceRiga
        End Get
        Set(value As Integer)
            mControlloIndiceRiga = value
        End Set
    End Property
    Public Function EditingControlWantsInputKey(ByVal key As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
        ' Masking with Keys.KeyCode drops Shift, Ctrl and Alt, so Shift+Left still matches Left.
        Select Case key And Keys.KeyCode
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down, Keys.Home, Keys.End, Keys.PageDown, Keys.PageUp
                ' Navigation keys stay in the picker so they move between date parts instead of
                ' moving the grid's current cell.
                Return True
            Case Else
                ' Any other key goes to the picker only when the grid does not want it itself.
                Return Not dataGridViewWantsInputKey
        End Select
    End Function

    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit

    End Sub

    Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            ' The control keeps its position and size when the date changes.
            Return False
        End Get
    End Property

    Public Property EditingControlDataGridView() As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return mControlloDataDataGridView
        End Get
        Set(value As DataGridView)
            mControlloDataDataGridView = value
        End Set
    End Property

    Public Property EditingControlValueChanged() As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return mControlloValoreAlterato
        End Get
        Set(value As Boolean)
            mControlloValoreAlterato = value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor() As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return MyBase.Cursor
        End Get
    End Property

    Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
        ' Flag first, then notify, so the grid sees the control as changed when it handles the
        ' dirty notification.
        mControlloValoreAlterato = True
        Me.EditingControlDataGridView.NotifyCurrentCellDirty(True)
        MyBase.OnValueChanged(eventargs)
    End Sub

End Class
