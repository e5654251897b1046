Option Explicit On
Option Strict On


Imports System.Threading

'*********************************************************************
'* Este módulo incluye funciones necesarias para el funcionamiento 
'* del Framework que no se pueden Importar de ninguna librería 
'* Hay que copiar este módulo en la forms de cada aplicación
'* De ahí, son accesibles desde cualquier módulo del proyecto.
'*********************************************************************

Module _FrameWork
    Private Const K_SELECT_VERSION_BBDD_OLD As String = "SELECT rca_Version FROM contador"
    Private Const K_SELECT_VERSION_BBDD_NEW As String = "SELECT app_Version FROM sys_version"

#Region "Funciones"


    'Convierte una cadena de carácteres a formato Titulo (Ideal para Nombres, Apellidos, etc..)
    'Este método permite conservar los acentos si se está ejecutando en una configuración
    'regional que use símbolos con acentos 

    Public Function ET_ProperCase(ByVal cCadena As String) As String
        Dim lcRet As String

        ' Lowering first is needed because ToTitleCase leaves all-uppercase words untouched, e.g.
        ' "JOSÉ PÉREZ" becomes "José Pérez". The thread's culture decides casing, and Nothing
        ' throws.
        lcRet = Thread.CurrentThread.CurrentCulture.TextInfo.ToTitleCase(cCadena.ToLower())

        Return lcRet

    End Function

    'Funciones para obtener la versión de la Aplicación
    Public Function M_GetVersionBBDD(ByVal brisanex As BrisaNex.BrisaNex) As String
        Try
            Dim lcSQL As String

            ' Old SQL Server databases keep the version in contador, while all others use
            ' sys_version.
            If brisanex.P_DDBBType = Global.BrisaNex.BrisaNex.ET_DDDBBType.ET_SQLSERVER_OLD Then lcSQL = K_SELECT_VERSION_BBDD_OLD Else lcSQL = K_SELECT_VERSION_BBDD_NEW
            Dim lListGeneric As List(Of Object) = brisanex.M_DBSQLExecReader(lcSQL, Nothing)
            ' Exactly one value is required; zero or several give an empty string.
            If lListGeneric.Count = 1 Then
                Return lListGeneric(0).ToString
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

#End Region

End Module
