' A grid cell whose value is a collection, drawn as a checked list and edited with
' cCheckedListBoxEditingControl. GetFormattedValue turns DBNull into an empty list so the
' formatted value is always an ICollection. When editing begins, the list items are copied into
' the editing control as strings. The raw cell value is stored in the control's Tag, which the
' editor returns as its formatted value. Painting renders a hidden CheckedListBox to a bitmap the
' size of the cell.
Imports System.Windows.Forms
Imports System.Drawing.Design
Imports System.Drawing

Public Class cCellaDgvCheckedListBox
    Inherits DataGridViewCell

    ''' <summary>
    ''' An off-screen list kept per cell instance only for painting; it is created on the first
    ''' Paint and reused after that.
    ''' </summary>
    Private mCheckedListBox As CheckedListBox
    Public Sub New()
        MyBase.New
    End Sub

    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        Dim ctl As cCheckedListBoxEditingControl = DirectCast(Me.DataGridView.EditingControl, cCheckedListBoxEditingControl)

        ' FormattedValue passes through GetFormattedValue, so a DBNull cell yields an empty list
        ' rather than Nothing.
        FillCheckedListBoxWithItems(ctl, Me.FormattedValue)
    End Sub

    Private Sub FillCheckedListBoxWithItems(ByVal checklBox As CheckedListBox, ByVal listOfItems As ICollection)
        checklBox.Items.Clear()
        Dim parameter As Object
        For Each parameter In listOfItems

            checklBox.Items.Add(parameter.ToString)
        Next
        ' cCheckedListBoxEditingControl returns Tag as its formatted value, so ending an edit
        ' hands back this same cell value.
        checklBox.Tag = Me.Value
    End Sub


    Public Overrides ReadOnly Property EditType() As Type
        Get
            Return GetType(cCheckedListBoxEditingControl)
        End Get
    End Property
    Public Overrides ReadOnly Property FormattedValueType() As Type
        Get
            ' Declares ICollection so the grid accepts the list values that GetFormattedValue
            ' returns.
            Return GetType(System.Collections.ICollection)
        End Get
    End Property


    Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer,
                                                   ByRef cellStyle As System.Windows.Forms.DataGridViewCellStyle, ByVal valueTypeConverter As System.ComponentModel.TypeConverter,
                                                   ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter,
                                                   ByVal context As System.Windows.Forms.DataGridViewDataErrorContexts) As Object

        If value Is DBNull.Value Then
            ' For example, a DBNull value becomes an empty list: the editor opens with no items
            ' and no check marks.
            Return New Generic.List(Of Object)()
        End If

        Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)

    End Function
    Protected Overrides Sub Paint(ByVal graphics As System.Drawing.Graphics, ByVal clipBounds As System.Drawing.Rectangle, ByVal cellBounds As System.Drawing.Rectangle, ByVal rowIndex As Integer, ByVal cellState As System.Windows.Forms.DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As System.Windows.Forms.DataGridViewCellStyle, ByVal advancedBorderStyle As System.Windows.Forms.DataGridViewAdvancedBorderStyle, ByVal paintParts As System.Windows.Forms.DataGridViewPaintParts)

        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
        ' Fills the whole cell with the back colour after the base paint, so only this colour and
        ' the list image below show.
        Using backBrush As New SolidBrush(cellStyle.BackColor)
            graphics.FillRectangle(backBrush, cellBounds)
        End Using
        If mCheckedListBox Is Nothing Then
            mCheckedListBox = New CheckedListBox
            mCheckedListBox.Items.Clear()
        End If

        mCheckedListBox.Items.Clear()
        ' Uses the raw value, not formattedValue, so a DBNull or non-collection value draws only
        ' the background.
        Dim listOfItems As ICollection = TryCast(value, ICollection)
        If listOfItems IsNot Nothing Then
            Dim parameter As Object
            For Each parameter In listOfItems
                mCheckedListBox.Items.Add(parameter)

            Next
            Using img As New Bitmap(cellBounds.Width, cellBounds.Height)
                ' DrawToBitmap renders the control even though it is never shown on screen. The
                ' bitmap matches the cell size, so the list is drawn at 1:1 scale into cellBounds.
                mCheckedListBox.DrawToBitmap(img, New Rectangle(0, 0, img.Width, img.Height))
                graphics.DrawImage(img, cellBounds, New Rectangle(0, 0, img.Width, img.Height), GraphicsUnit.Pixel)
            End Using
        End If

    End Sub
    Protected Overrides Sub OnClick(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' Starts editing on the first click, with no text selection, so the checked list opens
        ' without a double click.
        Me.DataGridView.BeginEdit(False)
        MyBase.OnClick(e)
    End Sub
End Class
