Option Strict On
Option Explicit On

Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security.Cryptography

''' <summary>
''' Holds the program's start: Sub Main runs the licence information form eLInfo.
''' </summary>
Public Class StartupClass

    <STAThread()>
    Public Shared Sub Main()
        Application.EnableVisualStyles()
        Application.Run(New eLInfo)
    End Sub

End Class
