''' <summary>
''' The licence code registered on this computer, and the message box and colours that eLInfo
''' shares.
''' </summary>
Module elMod
    ''' <summary>
    ''' The plain-text registration file beside the program, which holds the licence code.
    ''' </summary>
    Private Const elRegistrationFile As String = "Registration.txt"

    ''' <summary>
    ''' The key by which eLInfo looks the licence up; "" while none is registered.
    ''' </summary>
    Public elLicenseCode As String = ""

    ''' <summary>
    ''' The green of enabled features.
    ''' </summary>
    Public ReadOnly ColorGreen As Color = Color.LightGreen

    ''' <summary>
    ''' Reads the licence code from the registration file. With no file, or an empty one,
    ''' elLicenseCode stays "" and msg says that no licence code is registered.
    ''' </summary>
    Public Sub elLoadRegistrationInfo(ByRef msg As String)
        elLicenseCode = ""
        Dim path As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, elRegistrationFile)
        If IO.File.Exists(path) Then elLicenseCode = IO.File.ReadAllText(path).Trim
        If elLicenseCode = "" Then msg = "No licence code is registered on this computer (" & path & ")."
    End Sub

    ''' <summary>
    ''' Shows Text in a message box. Timeout is -1 for every caller: the box stays until answered.
    ''' </summary>
    Public Function ShowMessage(Text As String, Buttons As MessageBoxButtons, Icon As MessageBoxIcon, Owner As IWin32Window, Timeout As Integer, DefaultButton As MessageBoxDefaultButton, Caption As String) As DialogResult
        Return MessageBox.Show(Owner, Text, Caption, Buttons, Icon, DefaultButton)
    End Function

    ''' <summary>
    ''' Shows the exception's message in a message box.
    ''' </summary>
    Public Function ShowMessage(ex As Exception, Owner As IWin32Window, Caption As String) As DialogResult
        Return MessageBox.Show(Owner, ex.Message, Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Function
End Module
