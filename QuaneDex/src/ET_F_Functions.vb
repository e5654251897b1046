' Maps a .NET type to a small numeric code and derives a neutral default value from that code, so
' callers can fill a field of a given type without testing the type themselves.
Imports System
Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Chart
Imports C1.Win.C1Command
Imports BrisaNex.BrisaNex
Imports System.Security.Cryptography

Imports ET_SysCfg
''' <summary>
''' Funciones auxiliares de WinForms (código compartido entre varios formularios/clases)
''' </summary>
''' <remarks></remarks>
Module ET_F_Functions
    Public Function _GetDefaultValue(ByVal oType As Type) As Object
        Dim oDefault As Object = Nothing
        ' _GetType only returns 1 to 4, so one case is always taken; a Decimal, for example, gets
        ' code 2 and so the Integer 0.
        Select Case _GetType(oType)
            Case 1 ' String
                oDefault = String.Empty
            Case 2 ' Integer
                oDefault = 0
            Case 3 ' Date
                ' Dates default to 1 January 1900 at midnight, not DateTime.MinValue.
                oDefault = New DateTime(1900, 1, 1)
            Case 4 ' Boolean
                oDefault = False
        End Select
        Return oDefault
    End Function

    Public Function _GetType(ByVal oType As Type) As Integer
        Dim nType As Integer = 0
        If oType Is Type.GetType("System.DateTime") Then
            nType = 3
        ElseIf oType Is Type.GetType("System.String") Then
            nType = 1
        ElseIf oType Is Type.GetType("System.Boolean") Then
            nType = 4
        Else
            ' Every other type, numeric or not, and Nothing as well, falls through to code 2.
            nType = 2
        End If
        Return nType
    End Function

End Module
