#Region " Option "
Option Explicit On
Option Strict On
#End Region

''' <summary>
''' This dialog has only designer code; the tree starts empty.
''' </summary>
Public Class FrmOrganigrama
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

#End Region

End Class
