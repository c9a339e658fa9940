' Keeps one serial-port object and one Modbus object shared by every instance of the form, along
' with section and key name strings, and disposes the designer components with the form.
Imports Controlli.clsSeriale
Imports Controlli.clsModbus
Imports Controlli.frmMsg
Imports Controlli.Utility
Imports System.Math

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form

    Private Shared mCom As New clsSeriale
    Private Shared mRtu As New clsModbus

    ''' <summary>
    ''' These are Public Shared and not ReadOnly, so any code can reassign them at run time.
    ''' </summary>
    Public Shared sezGenerale As String = "GENERAL"
    Public Shared sezHelp As String = "HELP-"

    Public Shared keyWkDir As String = "WORKING DIR"
    Public Shared keyLang As String = "LANGUAGE"
    Public Shared keyStart As String = "FIRSTSTART"
    Public Shared keyUpdate As String = "UPDATE"
    Public Shared keyUpdateName As String = "UPDATE-NAME"

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only when disposing is True and the container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base form cleanup runs whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

End Class
