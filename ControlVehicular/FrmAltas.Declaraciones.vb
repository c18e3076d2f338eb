Option Explicit On 
Option Strict Off

Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmAltas
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


#Region "Declaracion de variables"

#End Region

#End Region

End Class
