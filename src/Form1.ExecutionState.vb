' Declares Form1's execution-state bit flags, combinable with Or through the Flags attribute.
Imports System
Imports System.Security.Principal
Imports System.Management
Imports System.Exception
Imports Microsoft.Win32
Imports Ultimate_Power_Assistant.globalvariables

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <Flags>
    Private Enum EXECUTION_STATE As UInteger
        ES_SYSTEM_REQUIRED = &H1
        ''' <summary>
        ''' The UI suffix keeps the high bit unsigned.
        ''' </summary>
        ES_CONTINUOUS = &H80000000UI
        ES_DISPLAY_REQUIRED = &H2
    End Enum

End Class
