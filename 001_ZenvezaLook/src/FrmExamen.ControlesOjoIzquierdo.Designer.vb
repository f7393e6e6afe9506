Partial Class FrmExamen
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtKtmrdi2i As TextBox
    Friend WithEvents TxtKtmrdi1i As TextBox
    Friend WithEvents TxtKtmrcb3i As TextBox
    Friend WithEvents TxtKtmrcb2i As TextBox
    Friend WithEvents TxtKtmrcb1i As TextBox
    Friend WithEvents TxtKtmotri As TextBox
    Friend WithEvents TxtKtmav3i As TextBox
    Friend WithEvents TxtKtmav2i As TextBox
    Friend WithEvents TxtKtmcoli As TextBox
    Friend WithEvents TxtKtmav1i As TextBox
    Friend WithEvents TxtKtmee3i As TextBox
    Friend WithEvents TxtKtmee2i As TextBox
    Friend WithEvents TxtKtmmati As TextBox
    Friend WithEvents TxtKtmee1i As TextBox
    Friend WithEvents TxtKtmsob3i As TextBox
    Friend WithEvents TxtKtmsob2i As TextBox
    Friend WithEvents TxtKtmdisli As TextBox
    Friend WithEvents TxtKtmsob1i As TextBox
    Friend WithEvents TxtKtmdis3i As TextBox
    Friend WithEvents TxtKtmdis2i As TextBox
    Friend WithEvents TxtKtmdimli As TextBox
    Friend WithEvents TxtKtmdis1i As TextBox
    Friend WithEvents TxtKtmdim3i As TextBox
    Friend WithEvents TxtKtmdim2i As TextBox
    Friend WithEvents TxtKtmcbli As TextBox
    Friend WithEvents TxtKtmdim1i As TextBox
    Friend WithEvents TxtKtmcb3i As TextBox
    Friend WithEvents TxtKtmcb2i As TextBox
    Friend WithEvents TxtKtmpdli As TextBox
    Friend WithEvents TxtKtmcb1i As TextBox
    Friend WithEvents TxtKtmpd3i As TextBox
    Friend WithEvents TxtKtmpd2i As TextBox
    Friend WithEvents TxtKtmpd1i As TextBox
    Friend WithEvents Label72 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label67 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents TxtKtmrdi3d As TextBox
End Class
