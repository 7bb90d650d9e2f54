' A date column cell that shows its value in the shared date format and edits it through
' cCalendarioEditingControl. Null, DBNull and empty values stay blank, and the editor is only
' loaded when there is a real value. Option Compare Text makes string comparisons here
' case-insensitive.
Option Compare Text

Imports System.Windows.Forms

Public Class cCellaDgvCalendario
    Inherits DataGridViewTextBoxCell

    Public Sub New()
        MyBase.New()
        Me.Style.Format = DateFormatHelper.GetDateFormat()
    End Sub

    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        ' The grid creates the control from EditType, so the cast matches.
        Dim ctl As cCalendarioEditingControl = DirectCast(Me.DataGridView.EditingControl, cCalendarioEditingControl)
        ' A blank cell, such as a new row holding an empty string, keeps whatever date the picker
        ' already holds. CDate runs only on non-empty values and throws if the text is not a date.
        If Me.Value IsNot Nothing AndAlso Me.Value IsNot DBNull.Value AndAlso Me.Value.ToString <> String.Empty Then

            ctl.Value = CDate(Me.Value)
        End If
    End Sub

    Public Overrides ReadOnly Property EditType() As Type
        Get
            Return GetType(cCalendarioEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType() As Type
        Get
            Return GetType(DateTime)
        End Get
    End Property

    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            ' New rows start as an empty string rather than a date, so they display blank.
            Return String.Empty
        End Get
    End Property

End Class
