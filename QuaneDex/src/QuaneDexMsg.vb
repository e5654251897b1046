Option Explicit On
Option Strict On

Module QuaneDexMsg

    ''' <summary>
    ''' Devuelve el mensaje de error definitivo a mostrar en el lugar más apropiado para cada
    ''' aplicación concreta. Los mensajes a toda la aplicación pueden capturarse al lanzar los 
    ''' Message Boxes; los mensajes a la ventana solo pueden capturarse a través del label de 
    ''' estado de la ficha.
    ''' </summary>
    ''' <remarks>
    ''' Esta rutina, a pesar de que en esta librería no se use, debe existir obligatoriamente
    ''' para todas las aplicaciones que se generen en el futuro. Esto es así porque llamarán
    ''' a M_WinFormsMsg y CORE funcionará correctamente, utilizando esta llamada.
    ''' </remarks>
    Function M_WinFormsMsg(ByVal nMessage As Integer, Optional ByVal cText1 As String = "" _
                           , Optional ByVal cText2 As String = "") As Integer

        Dim lcMsg As String = String.Empty
        ' Critical is the icon for every case that does not set its own buttons or icon.
        Dim lnBtns As MsgBoxStyle = MsgBoxStyle.Critical

        ' An unlisted number falls through with an empty text and shows a blank Critical box. Only
        ' some cases use cText1 and cText2; the rest ignore them.
        Select Case nMessage

            '************************************
            '* Mensajes que provienen de BrisaNex 
            '************************************

            Case 1 'Registro no encontrado. Probablemente borrado por otra estación.
                lcMsg = "La ficha que intenta abrir ha sido borrada por otra estación."

            Case 2 'Confirmar procesamiento de ventanas hijas.
                lcMsg = "Tiene trabajo pendiente de terminar en ventanas hijas de la " _
                    & "actual. No podrá cerrar la ventana actual hasta que termine " _
                    & "con el trabajo en las ventanas hijas." & vbNewLine & vbNewLine _
                    & "¿Quiere activar las ventanas hijas de la actual?"
                ' YesNo cases return MsgBoxResult.Yes or No as an Integer, so callers compare
                ' against those values.
                lnBtns = MsgBoxStyle.YesNo Or MsgBoxStyle.Question

            Case 3 'Confirmar guardado de modificaciones pendientes
                lcMsg = "ATENCIÓN: Tiene modificaciones pendientes de guardar. " _
                    & "¿Confirma que desea guardar estas modificaciones?"
                lnBtns = MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question

            Case 4 '  Error en función M_WinFormsEndApp de clase BaseClass
                lcMsg = "Por favor, cierre todas las ventanas activas antes de " _
                    & "intentar cerrar la aplicación."
                lnBtns = MsgBoxStyle.Information

                '********************************************
                '* Mensajes que provienen de BrisaNex (Globals) 
                '********************************************

            Case 5

                lcMsg = "Error de Inicialización de la Aplicación. Faltan los " _
                    & "parámetros ET_DBServerName y/o ET_DBCatalog " _
                    & "en el archivo de configuración"

            Case 6 'ID de ficha no existe en la BBDD.

                ' cText1 is the Id being looked up. An omitted argument leaves a gap in the text.
                lcMsg = "Error llamando a ET_F_Search: El Id pasado como parámetro (" _
                    & cText1 & ") no existe en la base de datos."

            Case 7 'Confirmar borrado

                lcMsg = "ATENCIÓN: El borrado que va a realizar es irreversible. " _
                    & "¿Confirma que desea borrar el elemento seleccionado?"
                lnBtns = MsgBoxStyle.YesNo Or MsgBoxStyle.Question

            Case 8 'Confirmar borrado (último aviso)

                lcMsg = "ÚLTIMO AVISO. ¿Confirma que desea borrar el elemento " _
                    & "seleccionado?"
                lnBtns = MsgBoxStyle.YesNo Or MsgBoxStyle.Question

            Case 9 'Error ejecución SQL

                ' cText1 carries the SQL text and cText2 the error message, each on its own line.
                lcMsg = "Error en ejecución de la siguiente SQL:" & vbNewLine & cText1 _
                    & vbNewLine & vbNewLine & "Mensaje: " & cText2

                '**************************************
                '* Mensajes que provienen de ET_SysCfg 
                '**************************************

            Case 10 'Parámetros del sistema llamando a una aplicación no habilitada.

                lcMsg = "Error en llamada a M_AppGetSysParams: esta aplicación " _
                    & "no almacena parámetros del sistema porque la propiedad " _
                    & "P_App_HasSysParams es False."

            Case 11 '"Buscando" un parámetro del sistema que no está almacenado

                ' ToUpper runs on cText1, so passing Nothing explicitly throws
                ' NullReferenceException. The "" default only leaves the name blank.
                lcMsg = "Error en llamada a M_AppGetSysParams: el parámetro solicitado, " _
                    & cText1.ToUpper & " no existe."

            Case 12 'No existe la tabla Sys_Parameters en la base de datos 

                lcMsg = "Error iniciando la aplicación. La propiedad P_App_HasSysParams " _
                    & "es True, pero no se encuentra la tabla Sys_Parameters en " _
                    & "la base de datos."

            Case 13 'TestBBDD OK 

                ' This case and case 4 are the only ones shown with the Information icon.
                lcMsg = "Se ha podido establecer la conexión sin problemas."
                lnBtns = MsgBoxStyle.Information

            Case 14 'TestBBDD con error

                lcMsg = "No se ha podido establecer la conexión. Encontrará el " _
                    & "mensaje de error en la parte superior de la pantalla."

            Case 15 'M_DBbrowse con cursor que no existe sp_browse

                ' Like case 11, this calls ToUpper on cText1 and needs a non-Nothing value.
                lcMsg = "Error en M_DBBrowse. El cursor " & cText1.ToUpper _
                    & " no existe."

                '********************************************
                '* Mensajes que provienen de QuaneDexPanel 
                '********************************************

            Case 51 'Confirmar borrado

                lcMsg = "ATENCIÓN: El borrado que va a realizar es irreversible. " _
                    & "¿Confirma que desea borrar el elemento seleccionado?"
                lnBtns = MsgBoxStyle.YesNo Or MsgBoxStyle.Question

            Case 52 'Confirmar borrado (último aviso)

                lcMsg = "ÚLTIMO AVISO. ¿Confirma que desea borrar el elemento " _
                    & "seleccionado?"
                lnBtns = MsgBoxStyle.YesNo Or MsgBoxStyle.Question

            Case 53 'Ha ocurrido algún problema exportando datos a Excel 

                lcMsg = "Ha ocurrido el siguiente error exportando los datos " _
                       & "mostrados: " & vbNewLine & cText1

            Case 54 'Ha ocurrido algún problema visualizando el Excel con los datos mostrados 

                lcMsg = "Los datos mostrados se han exportado a Excel, pero no " _
                        & "se han podido visualizar porque ha ocurrido el siguiente error: " _
                        & vbNewLine & cText1

                '****************************************
                '* Mensajes que provienen de ET_FormBase
                '****************************************


            Case 55 'Falta rellenar la propiedad P_DBTABLE en un Form de edición de datos
                lcMsg = "Falta rellenar la propiedad P_DBTABLE en este Form de edición."

            Case 56 'Tabla no encontrada en SYS_TAB1
                ' cText1 is the table id that could not be found.
                lcMsg = "No se encontró en SYS_TAB1 el id de tabla " & cText1 _
                    & ". Por favor, pongase en contacto con el administrador."

                '******************************
                '* Mensajes de error durante el
                '* entorno de arranque de la App
                '******************************

            Case 1001
                lcMsg = "No se puede iniciar la sesión porque no se ha podido obtener " _
                    & "el nombre del usuario en ejecución."

            Case 1002 'No existe el usuario en la tabla sys_usr2
                ' cText1 is shown as the user name, after a blank line.
                lcMsg = "Lo siento, pero no puede entrar en la aplicación " _
                         & "porque su nombre de usuario no está registrado en la " _
                         & "misma. Por favor contacte con el Administrador del " _
                         & "sistema." & vbNewLine & vbNewLine _
                         & "Su nombre es: " & cText1

            Case 1003 'Usuario no activo en la tabla sys_usr2
                lcMsg = "Lo siento, pero no puede entrar en la aplicación porque su " _
                            & "cuenta de usuario no está activa. Por favor contacte " _
                            & "con el Administrador del sistema." & vbNewLine & vbNewLine _
                            & "Su nombre es: " & cText1

            Case 1004 'Error en la inicialización de ET_SysCfg.Cls_App
                lcMsg = "Ha ocurrido un error inicializando un objeto de configuración " _
                    & "de usuarios."

            Case 1005 'Se ha intentado acceder a una ficha sin tener abierta una ficha anterior
                lcMsg = "Debe cerrar todas las ventanas antes de poder acceder a la " _
                    & "opción seleccionada."

        End Select

        'Devolviendo el mensaje de error 
        Return MsgBox(lcMsg, lnBtns, String.Empty)

    End Function

End Module
