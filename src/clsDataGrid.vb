''' <summary>
''' Grid that keeps the current row painted gray with yellow text by remembering its index in
''' g_LastRow.
''' </summary>
Public Class clsDataGrid
    Inherits DataGridView

    ''' <summary>
    ''' Starts at 0, so row 0 is drawn highlighted before any selection change happens.
    ''' </summary>
    Private g_LastRow As Long
    Private g_Color As Color
    Private g_ColorBack As Color

    Public Sub New()
        ' Captures the back colour before the selection styles change; it is used to paint every
        ' row that is not highlighted.
        Me.g_Color = Me.DefaultCellStyle.BackColor
        Me.DefaultCellStyle.SelectionBackColor = Color.Gray
        Me.DefaultCellStyle.SelectionForeColor = Color.Yellow
        Me.g_ColorBack = Me.DefaultCellStyle.SelectionBackColor

        Me.AutoGenerateColumns = False

    End Sub

    Public ReadOnly Property CurrentDataRow As DataRow
        Get
            If Me.CurrentRow Is Nothing Then
                Return Nothing
            Else
                ' Late-bound access that works when rows are bound through a DataTable or
                ' DataView, whose items expose Row.
                Return Me.CurrentRow.DataBoundItem.row
            End If
        End Get
    End Property

    Protected Overrides Sub OnCellFormatting(ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        MyBase.OnCellFormatting(e)

        ' Runs for every cell painted; it forces non-highlighted rows to the default back colour
        ' and black text, overriding other per-cell colours.
        If e.RowIndex = g_LastRow Then
            e.CellStyle.BackColor = g_ColorBack
            e.CellStyle.ForeColor = Color.Yellow
        Else
            e.CellStyle.BackColor = g_Color
            e.CellStyle.ForeColor = Color.Black
        End If

    End Sub

    Protected Overrides Sub OnSelectionChanged(ByVal e As System.EventArgs)
        MyBase.OnSelectionChanged(e)
        ' Acts only when the current row has actually moved.
        If Me IsNot Nothing AndAlso Me.CurrentRow IsNot Nothing AndAlso Me.CurrentRow.Index <> Me.g_LastRow Then
            ' Skips restoring the old row when its index is no longer valid, for example after
            ' rows were removed.
            If Me.g_LastRow >= 0 And Me.g_LastRow < Me.RowCount Then
                Me.Rows.Item(CInt(Me.g_LastRow)).DefaultCellStyle.BackColor = Me.g_Color
                Me.Rows.Item(CInt(Me.g_LastRow)).DefaultCellStyle.ForeColor = Color.Black
            End If
            Me.CurrentRow.DefaultCellStyle.BackColor = Me.g_ColorBack
            Me.CurrentRow.DefaultCellStyle.ForeColor = Color.Yellow
            g_LastRow = Me.CurrentRow.Index
        End If
    End Sub

End Class
