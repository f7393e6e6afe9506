Partial Class FrmExamen
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtKtmrdi2d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmrdi1d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmrcb3d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmrcb2d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmrcb1d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmotrd As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmav3d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmav2d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmcold As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmee3d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmee2d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmmatd As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmee1d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmsob3d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmsob2d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmdisld As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmsob1d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmdis3d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmdis2d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmdimld As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmdis1d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmdim3d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmdim2d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmcbld As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmdim1d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmcb3d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmcb2d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmpdld As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmcb1d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmpd3d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmpd2d As System.Windows.Forms.TextBox
    Friend WithEvents TxtKtmpd1d As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents BtnBuscar As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtPaciente As System.Windows.Forms.TextBox
    Friend WithEvents grpdats As System.Windows.Forms.GroupBox
    Friend WithEvents TxtFecnac As System.Windows.Forms.TextBox
    Friend WithEvents TxtProfe As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
End Class
