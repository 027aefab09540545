''' <summary>
''' Shell of the batch-edit dialog: the Begin, Cancel, Print and Help buttons. The derived form
''' does the edit, the printing and the help behind them.
''' </summary>
Public Class frmBatchEdit

    ''' <summary>The result grids rely on Windows' DataGridView where Mono's differs; MonoGrid mends them under Mono.</summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        MonoGrid.Mend(Me)
    End Sub

    Protected Overridable Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.Click
    End Sub

    Protected Overridable Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Protected Overridable Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
    End Sub

    Protected Overridable Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
    End Sub

End Class
