' Stand-in for the maker's licence side: the hardware key reader (RIHWSty), user authentication
' and the licensing message box (RadiantCommon) and the string decryptor (RadiantCommonCS). Small
' replacement written from the callers in src/. Licence checks stay in force: there is no key,
' authentication always refuses, and hidden strings are not decoded.

Imports System.Reflection
Imports System.Windows.Forms

Namespace RIHWSty

    ''' <summary>
    ''' Hardware key access.
    ''' </summary>
    Public Class STYClass
        ''' <summary>The key number, or −1 when no key is present (always, here).</summary>
        Public Shared Function GetHardwareKeyNumber() As Integer
            Return -1
        End Function
    End Class

End Namespace

Namespace RadiantCommon

    ''' <summary>
    ''' Licence check of a product against a hardware key. Always refuses.
    ''' </summary>
    Public Class RZUserAuthentication
        Private mProduct As String
        Private mVersion As Integer

        Public Enum eUserAuthenticationResult
            Denied = 0
            ElectronicallyAuthorized = 1
        End Enum

        ''' <summary>
        ''' The answer of a check. A new result is Denied with no edition and no expiration date.
        ''' </summary>
        Public Class UserAuthenticationResult
            Public Result As eUserAuthenticationResult = eUserAuthenticationResult.Denied
            Public Edition As Integer
            ''' <summary>Expiration as YYMMDD digits (years after 2000); 0 when none.</summary>
            Public ExpirationDate As Integer
        End Class

        Public Sub New(ByVal product As String, ByVal version As Integer)
            mProduct = product
            mVersion = version
        End Sub

        ''' <summary>The major version of the assembly, the version a licence is issued for.</summary>
        Public Shared Function GetVersionForAuthentication(ByVal callingAssembly As Assembly) As Integer
            Return callingAssembly.GetName().Version.Major
        End Function

        ''' <summary>No key is ever accepted: the result is Denied.</summary>
        Public Function IsAuthorized(ByVal keyNumber As Long) As UserAuthenticationResult
            Return New UserAuthenticationResult
        End Function
    End Class

    ''' <summary>
    ''' A plain dialog showing a message under a caption, with an OK button.
    ''' </summary>
    Public Class MessageBoxWithClickableLinkToWebPage
        Inherits Form

        Public Sub New(ByVal message As String, ByVal caption As String, ByVal webPage As String)
            Dim messageLabel As New Label
            Dim okButton As New Button
            Text = caption
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            MaximizeBox = False
            MinimizeBox = False
            ClientSize = New Drawing.Size(420, 150)
            messageLabel.Text = message
            messageLabel.SetBounds(12, 12, 396, 90)
            okButton.Text = "OK"
            okButton.DialogResult = DialogResult.OK
            okButton.SetBounds(333, 112, 75, 26)
            Controls.Add(messageLabel)
            Controls.Add(okButton)
            AcceptButton = okButton
        End Sub
    End Class

End Namespace

Namespace RadiantCommonCS.Utility

    ''' <summary>
    ''' Decryptor for strings the maker's programs store encrypted. Decoding is not part of this
    ''' replacement: Decryption refuses.
    ''' </summary>
    Public Class Encrypt
        Private mPassPhrase As String
        Private mSalt As String
        Private mInitVector As String

        Public Sub New(ByVal passPhrase As String, ByVal salt As String, ByVal initVector As String)
            mPassPhrase = passPhrase
            mSalt = salt
            mInitVector = initVector
        End Sub

        ''' <summary>
        ''' Always throws: an encrypted value (such as a model's Watermark) cannot be read, so a
        ''' model that carries one is refused rather than taken as unmarked.
        ''' </summary>
        Public Function Decryption(ByVal cipherText As String) As String
            Throw New NotSupportedException("Encrypted values cannot be decoded.")
        End Function
    End Class

End Namespace
