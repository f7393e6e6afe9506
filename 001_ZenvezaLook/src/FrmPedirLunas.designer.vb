Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmPedirLunas
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DtgvOrden As DataGridView
    Friend WithEvents Column1 As DataGridViewCheckBoxColumn
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox17 As GroupBox
    Friend WithEvents Label61 As Label
    Friend WithEvents TxtHbox As TextBox
    Friend WithEvents TxtPuente As TextBox
    Friend WithEvents Label53 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents TxtDiam As TextBox
    Friend WithEvents Label55 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents TxtPano As TextBox
    Friend WithEvents TxtVertice As TextBox
    Friend WithEvents TxtEspejo As TextBox
    Friend WithEvents Label59 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents TxtNasleder As TextBox
    Friend WithEvents Label88 As Label
    Friend WithEvents Label95 As Label
    Friend WithEvents TxtNasceder As TextBox
    Friend WithEvents Label110 As Label
    Friend WithEvents Label97 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents TxtNasleizq As TextBox
    Friend WithEvents Label57 As Label
    Friend WithEvents Label100 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label99 As Label
    Friend WithEvents Label107 As Label
    Friend WithEvents TxtNasceizq As TextBox
    Friend WithEvents TxtInterce As TextBox
    Friend WithEvents Label98 As Label
    Friend WithEvents Label108 As Label
    Friend WithEvents TxtAltmder As TextBox
    Friend WithEvents Label109 As Label
    Friend WithEvents Label103 As Label
    Friend WithEvents TxtInterle As TextBox
    Friend WithEvents Label102 As Label
    Friend WithEvents Label104 As Label
    Friend WithEvents TxtAltcder As TextBox
    Friend WithEvents TxtAltcizq As TextBox
    Friend WithEvents Label101 As Label
    Friend WithEvents Label105 As Label
    Friend WithEvents TxtAltmizq As TextBox
    Friend WithEvents TxtPanto As TextBox
    Friend WithEvents Label106 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents TxtVbox As TextBox
    Friend WithEvents Label92 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents Label96 As Label
    Friend WithEvents RxfodEje As TextBox
    Friend WithEvents RxfodCyl As TextBox
    Friend WithEvents RxfodEsf As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TxtLenteI As TextBox
    Friend WithEvents TxtLenteD As TextBox
    Friend WithEvents RxfoiEje As TextBox
    Friend WithEvents RxfoiCyl As TextBox
    Friend WithEvents RxfoiEsf As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents TxtHora As TextBox
    Friend WithEvents TxtFecha As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents TxtRepre As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents CmbProve As ComboBox
    Friend WithEvents BtnSolicitarD As Button
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents LblTipo As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents ImgShamir As PictureBox
    Friend WithEvents Sil As PictureBox
    Friend WithEvents Sid As PictureBox
    Friend WithEvents BtnSolicitarI As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents LblSoliB As Label
    Friend WithEvents LblSoliA As Label
    Friend WithEvents LblEmployer As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents BtnBuscar As Button
    Friend WithEvents TxtOrden As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TxtOberva As TextBox
    Friend WithEvents TxtInvOi As TextBox
    Friend WithEvents TxtInvOd As TextBox
    Friend WithEvents LblInvi As Label
    Friend WithEvents LblInvd As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Label14 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents TxtAnexo As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents TxtoiBasep As TextBox
    Friend WithEvents TxtoiEjep As TextBox
    Friend WithEvents TxtoiValp As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents TxtodBasep As TextBox
    Friend WithEvents TxtodEjep As TextBox
    Friend WithEvents TxtodValp As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents TxtAddI As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents TxtAddD As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents TxtDp As TextBox
    Friend WithEvents TxtAdd2 As TextBox
    Friend WithEvents TxtAdd1 As TextBox
    Friend WithEvents BtnAnula As Button
    Friend WithEvents BtnCambia As Button
    Friend WithEvents TxtLCodme2 As TextBox
    Friend WithEvents TxtLCodmh2 As TextBox
    Friend WithEvents TxtLCodmg2 As TextBox
    Friend WithEvents TxtLCodmf2 As TextBox
    Friend WithEvents TxtLCodmd2 As TextBox
    Friend WithEvents TxtLCodmc2 As TextBox
    Friend WithEvents TxtLCodmb2 As TextBox
    Friend WithEvents TxtLCodma2 As TextBox
    Friend WithEvents TxtLCoime2 As TextBox
    Friend WithEvents TxtLCoimh2 As TextBox
    Friend WithEvents TxtLCoimg2 As TextBox
    Friend WithEvents TxtLCoimf2 As TextBox
    Friend WithEvents TxtLCoimd2 As TextBox
    Friend WithEvents TxtLCoimc2 As TextBox
    Friend WithEvents TxtLCoimb2 As TextBox
    Friend WithEvents TxtLCoima2 As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Label5 As Label
    Friend WithEvents BtnModiPro As Button
    Friend WithEvents BtnEspejo As Button
    Friend WithEvents Lineas As TextBox
    Friend WithEvents BtnIzqcbo As Button
    Friend WithEvents BtnDercbo As Button
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents BtnBusCam As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents TxtBcyl As TextBox
    Friend WithEvents TxtBesf As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents CmbListado As ComboBox
    Friend WithEvents TxtPass As TextBox
    Friend WithEvents LblPass As Label
    Friend WithEvents lblPaciente As Label
    Friend WithEvents BtnRevisa As Button
    Friend WithEvents Label31 As Label

    Private verifi As Integer
    Private cambio As Integer
    Private usrpedido As String
    Private marcar As Integer
    Private fecanio As Integer
    Private fechactual As DateTime
    Private filacolor As Integer
    Private newsaldo As Integer
    Private stobode As Integer
    Private stolimite As Integer
    Private logespe As Integer
    Private validar As String
    Private valexis As String
    Private codipacymed As String
    Private textbodega As String
    Private adider As String
    Private adiizq As String
    Private tipoprote As String
    Private colorini As String
    Private capcate As String
    Private textespejo As String
    Private schgodt As String
    Private schglado As String
    Private tempodesf As String
    Private tempodcyl As String
    Private tempoiesf As String
    Private tempoicyl As String
    Private pacyespejo As String
    Private ReadOnly lenblue As String
    Private ReadOnly caplente As String
    Private ReadOnly lectorbodega As SqlDataReader
    Private ReadOnly lenrefle As String
    Private ReadOnly schgesf As String
    Private ReadOnly schgcyl As String
    Private ReadOnly schgeje As String
    Private ReadOnly schglente As String
    Private lectorbode As SqlDataReader
    Private textregulastok As String
    Private lectoregulastok As SqlDataReader
    Private Texto As String
    Private sep As Char
    Private archivo As String
    Private lectorespejo As SqlDataReader
    Private textcambios As String
    Private lectorcambios As SqlDataReader
    Private textodtpacy As String
    Private lectorodtpacy As SqlDataReader
    Private capprovelu As String
    Private capreprelu As String
    Private capvendelu As String
End Class
