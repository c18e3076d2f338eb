Option Strict Off
Option Explicit On

Partial Module Mod_LecturasBD

    ' Clave del permiso de la opcion del menu con esa descripcion ("" si no tiene)
    Public Function TraeCve_Permiso(ByVal Descripcion As String) As String
        ' Obtiene_Valor yields Nothing or DBNull when no row matches; appending "" turns either
        ' into an empty string.
        TraeCve_Permiso = Obtiene_Valor("Select Cve_Permiso From Cat_Permisos Where Descripcion_Permiso=?", Descripcion) & ""
    End Function

    Public Sub LlenarListaPersonal(ByVal Lista As ListView)
        ' Only rows with Activo=1 are listed, by Id_Empleado. Llenar_Lista puts the first column
        ' in the item text and the rest in subitems, so the list's columns must follow this select
        ' order.
        Llenar_Lista(Lista, "Select Id_Empleado,Nombre,Apellido_Paterno,Apellido_Materno,RFC,Cve_Area,Puesto,Titular From Cat_Personal Where Activo=1 Order By Id_Empleado")
    End Sub

    Public Sub LlenarListaTaller(ByVal Lista As ListView)
        Llenar_Lista(Lista, "Select Cve_Taller,Nombre,Direccion,Telefono,Titular,RFC From Cat_Taller Order By Cve_Taller")
    End Sub

    Public Sub LlenarListaTitular(ByVal Lista As ListView)
        Llenar_Lista(Lista, "Select Id_Titular,Profesion_TitularDep,App_TitularDep,Apm_TitularDep,Nom_TitularDep,Profesion_TitularUaa,App_TitularUaa,Apm_TitularUaa,Nom_TitularUaa From Cat_Titulares")
    End Sub

End Module
