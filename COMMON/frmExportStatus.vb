''' <summary>
''' Base of the export and import progress dialogs: the percentage, its bar, Cancel and the worker
''' bw1 (reports progress, can be cancelled). The derived form starts and handles the worker.
''' </summary>
Public Class frmExportStatus
End Class
