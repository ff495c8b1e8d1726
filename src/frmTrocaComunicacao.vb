' Brings the DevExpress grid base-view namespace into scope for the empty public class below.
Imports DevExpress.XtraGrid.Views.Base
Public Class frmTrocaComunicacao

End Class
