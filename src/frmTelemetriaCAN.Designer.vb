<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTelemetriaCAN
    Inherits frmMatrizConsulta

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltro.SuspendLayout()
        Me.pnlBotoes.SuspendLayout()
        Me.pnlTopoBotao.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlFiltro
        '
        Me.pnlFiltro.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.pnlFiltro.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlFiltro.Controls.SetChildIndex(Me.lblPersonalizado1, 0)
        Me.pnlFiltro.Controls.SetChildIndex(Me.lblPersonalizado2, 0)
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Controls.SetChildIndex(Me.pnlExportar, 0)
        '
        'frmTelemetriaCAN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 685)
        Me.Name = "frmTelemetriaCAN"
        Me.Text = "Sensores CAN"
        CType(Me.pnlFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltro.ResumeLayout(False)
        Me.pnlBotoes.ResumeLayout(False)
        Me.pnlTopoBotao.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
