' Stand-in for the commercial section-report library: designer part of the viewer control.
Namespace GrapeCity.ActiveReports.Viewer.Win

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Public Class Viewer
        Inherits System.Windows.Forms.UserControl

        Public Sub New()
            InitializeComponent()
        End Sub

        Private Sub InitializeComponent()
            Me.SuspendLayout()
            '
            'Viewer
            '
            Me.AutoScroll = True
            Me.BackColor = System.Drawing.Color.DarkGray
            Me.DoubleBuffered = True
            Me.Name = "Viewer"
            Me.Size = New System.Drawing.Size(640, 480)
            Me.ResumeLayout(False)
        End Sub

    End Class

End Namespace
