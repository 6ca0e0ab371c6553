Option Strict On
Option Explicit On

Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security.Cryptography

''' <summary>
''' Declares no members, so it holds no state or behaviour.
''' </summary>
Public Class StartupClass


End Class
