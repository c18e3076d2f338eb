Partial Public Class FrmAltas
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GpBoxCedulaAlta As System.Windows.Forms.GroupBox
    Friend WithEvents GpBoxDatosVehiculos1 As System.Windows.Forms.GroupBox
    Friend WithEvents GpBoxDatosVehiculo2 As System.Windows.Forms.GroupBox
    Friend WithEvents CmbMunicipio As System.Windows.Forms.ComboBox
    Friend WithEvents CmbNoPuertas As System.Windows.Forms.ComboBox
    Friend WithEvents CmbModelo As System.Windows.Forms.ComboBox
    Friend WithEvents CmbClase As System.Windows.Forms.ComboBox
    Friend WithEvents CmbCapacidad As System.Windows.Forms.ComboBox
    Friend WithEvents CmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents CmbLinea As System.Windows.Forms.ComboBox
    Friend WithEvents CmbMarca As System.Windows.Forms.ComboBox
    Friend WithEvents CmbClasificacion As System.Windows.Forms.ComboBox
    Friend WithEvents LblObservaciones As System.Windows.Forms.Label
    Friend WithEvents CmbNoCilindros As System.Windows.Forms.ComboBox
    Friend WithEvents CmbProveedor As System.Windows.Forms.ComboBox
    Friend WithEvents CmbEmpleado As System.Windows.Forms.ComboBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuAgregar As System.Windows.Forms.MenuItem
    Friend WithEvents MnuGuardar As System.Windows.Forms.MenuItem
    Friend WithEvents MnuCancelar As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSalir As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents TxtDependencia As System.Windows.Forms.TextBox
    Friend WithEvents TxtCedula As System.Windows.Forms.TextBox
    Friend WithEvents ChkTipoCedula As System.Windows.Forms.CheckBox
    Friend WithEvents DtFechaCedula As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtKilometrajeInicial As System.Windows.Forms.TextBox
    Friend WithEvents GpoLlantas As System.Windows.Forms.GroupBox
    Friend WithEvents RbLlantasM As System.Windows.Forms.RadioButton
    Friend WithEvents RbLlantasR As System.Windows.Forms.RadioButton
    Friend WithEvents RbLlantasB As System.Windows.Forms.RadioButton
    Friend WithEvents GpoFrenos As System.Windows.Forms.GroupBox
    Friend WithEvents RbFrenosM As System.Windows.Forms.RadioButton
    Friend WithEvents RbFrenosR As System.Windows.Forms.RadioButton
    Friend WithEvents RbFrenosB As System.Windows.Forms.RadioButton
    Friend WithEvents GpoAcumulador As System.Windows.Forms.GroupBox
    Friend WithEvents RbAcumuladorM As System.Windows.Forms.RadioButton
    Friend WithEvents RbAcumuladorR As System.Windows.Forms.RadioButton
    Friend WithEvents RbAcumuladorB As System.Windows.Forms.RadioButton
    Friend WithEvents GpoRines As System.Windows.Forms.GroupBox
    Friend WithEvents RbRinesM As System.Windows.Forms.RadioButton
    Friend WithEvents RbRinesR As System.Windows.Forms.RadioButton
    Friend WithEvents RbRinesB As System.Windows.Forms.RadioButton
    Friend WithEvents RbSistElectM As System.Windows.Forms.RadioButton
    Friend WithEvents RbSistElectR As System.Windows.Forms.RadioButton
    Friend WithEvents RbSistElectB As System.Windows.Forms.RadioButton
    Friend WithEvents GpoSuspAmort As System.Windows.Forms.GroupBox
    Friend WithEvents RbSuspAmortB As System.Windows.Forms.RadioButton
    Friend WithEvents GpoMotor As System.Windows.Forms.GroupBox
    Friend WithEvents RbMotorM As System.Windows.Forms.RadioButton
    Friend WithEvents RbMotorR As System.Windows.Forms.RadioButton
    Friend WithEvents RbMotorB As System.Windows.Forms.RadioButton
#End Region

End Class
