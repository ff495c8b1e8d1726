Partial Class frmEventoMensagem
    Inherits System.Windows.Forms.Form

    Friend WithEvents tmrTempo As System.Windows.Forms.Timer
    Friend WithEvents pnlMenu As System.Windows.Forms.Panel
    Friend WithEvents lblAssociacaoGR As System.Windows.Forms.Label
    Friend WithEvents pnlFinanceiro As System.Windows.Forms.Panel
    Friend WithEvents lblFinanceiro As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlTempo As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblTempo As System.Windows.Forms.Label
    Friend WithEvents pnlMotivo As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblMotivo As System.Windows.Forms.Label
    Friend WithEvents navAlertaMensagem As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents navGroupAcao As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navRefresh As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navSolicitarPosicao As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navEnviarComando As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navEnviarMensagem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navVeiculoSinistro As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navTrocaStatus As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navRelatorio As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navObservacao As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navContato As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navAuditoria As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navTrocaComunicacao As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navOSVeiculo As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navHistorico As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navMapa As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navPosicaoMapa As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navAlertaGoogleEarth As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navAtualGoogleEarth As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navCopiaPosicao As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navCopiarEndereco As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents lblQtdeRestante As System.Windows.Forms.Label
    Friend WithEvents pgpProgresso As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents navImobilizador As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navMonitoramentoDedicado As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navEspelhaGrupoPR As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents navContraSenha As DevExpress.XtraNavBar.NavBarItem
    Public WithEvents wvMapa As Microsoft.Web.WebView2.WinForms.WebView2
    Friend WithEvents navPosicaoLBS As DevExpress.XtraNavBar.NavBarItem
End Class
