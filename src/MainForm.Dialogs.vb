Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Solves the open mode screen again from the fields its calculator dialogs fill. The mode
    ''' screen was opened from the selected tree leaf, and the leaf's text, upper-cased as the tree
    ''' dispatch compares it, names the equation FormulaSolver.CalculateSolution solves.
    ''' </summary>
    Public Sub calc_chem()
        Try
            ' With no node selected this throws, and the empty Catch ends the sub without a
            ' message, as in calc_value.
            FormulaSolver.CalculateSolution(treeView1.SelectedNode.Text.ToUpper)
        Catch ex As Exception
        End Try
    End Sub

End Class
