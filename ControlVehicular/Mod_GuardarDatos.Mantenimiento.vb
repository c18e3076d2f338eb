Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Module Mod_GuardarDatos

    ' Alta del mantenimiento: el registro, sus servicios marcados y la bitacora en una transaccion
    Public Function GrabaMantenimiento(ByVal Lista As ListView, ByVal Folio As Integer, ByVal QrySQL As String, ByVal QryBit As String) As Boolean
        GrabaMantenimiento = ModificaMantenimiento(Lista, Folio, QrySQL, "", QryBit)
    End Function

    ' Cambio del mantenimiento: el registro, se borran sus servicios y se graban los marcados, y la bitacora
    Public Function ModificaMantenimiento(ByVal Lista As ListView, ByVal Folio As Integer, ByVal QrySQL As String, ByVal QrySQLDel As String, ByVal QryBit As String) As Boolean
        Dim Instrucciones As New Collections.Generic.List(Of String)
        Dim i As Integer
        Instrucciones.Add(QrySQL)
        Instrucciones.Add(QrySQLDel)
        For i = 0 To Lista.Items.Count - 1
            If Lista.Items(i).Checked Then
                Instrucciones.Add(Inserta_Servicios(Folio, CByte(Lista.Items(i).SubItems(1).Text)))
            End If
        Next
        Instrucciones.Add(QryBit)
        ModificaMantenimiento = Ejecuta_Transaccion(Instrucciones.ToArray())
    End Function

    ' Baja del mantenimiento: primero sus servicios, luego el registro y la bitacora
    Public Function BorraMantenimiento(ByVal QrySQL As String, ByVal QrySQLServ As String, ByVal QryBit As String) As Boolean
        BorraMantenimiento = Ejecuta_Transaccion(QrySQLServ, QrySQL, QryBit)
    End Function

End Module
