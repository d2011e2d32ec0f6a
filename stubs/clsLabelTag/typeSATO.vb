' A plain stand-in for the label tag helper (clsLabelTag.typeSATO) that hands a grid row to the
' printer device's control. It goes with the plain printer stand-in in MLMECONTROLLib.

Imports System.Collections.Generic
Imports System.Windows.Forms

Namespace clsLabelTag

    Public Class typeSATO

        ''' <summary>
        ''' 枚数の列名。The label count comes from the cell of this column.
        ''' </summary>
        Public Const C_COL_MAISUU As String = "MAISUU"

        Private mctlPrinter As AxMLMECONTROLLib.AxMLmeControl

        Public Sub New(ByVal control As AxMLMECONTROLLib.AxMLmeControl)
            mctlPrinter = control
        End Sub

        ''' <summary>
        ''' 行データをプリンターに渡す。The label count (cell MAISUU) goes first, then the other
        ''' cells' values in column order. Returns 0, or 1 when the row has no label count.
        ''' </summary>
        Public Function SetItemData(ByVal cells As DataGridViewCellCollection) As Integer
            Dim strMaisuu As String = ""
            Dim lstValues As New List(Of String)

            If cells Is Nothing Then Return 1

            For Each cell As DataGridViewCell In cells
                If cell.OwningColumn IsNot Nothing AndAlso cell.OwningColumn.Name = C_COL_MAISUU Then
                    strMaisuu = CellText(cell)
                Else
                    lstValues.Add(CellText(cell))
                End If
            Next

            If strMaisuu.Trim = "" Then Return 1

            lstValues.Insert(0, strMaisuu)
            mctlPrinter.ItemData = lstValues.ToArray
            Return 0
        End Function

        ' Empty for Nothing and DBNull. Tabs and line breaks become spaces so one row stays one
        ' line in the output file.
        Private Shared Function CellText(ByVal cell As DataGridViewCell) As String
            If cell.Value Is Nothing OrElse TypeOf cell.Value Is DBNull Then Return ""
            Return cell.Value.ToString.Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " ")
        End Function

    End Class

End Namespace
