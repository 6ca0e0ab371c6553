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
        ' The form calls its web services synchronously on this thread. Under Mono, a reply that
        ' continues on the form's synchronization context would wait for this thread forever.
        WindowsFormsSynchronizationContext.AutoInstall = False
        Application.EnableVisualStyles()
        Application.Run(New eLInfo)
    End Sub

End Class
