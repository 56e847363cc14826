Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Math

''' <summary>
''' Registration form that shows an embedded privacy policy and reflects stored registration state
''' under HKLM. On OK it checks the email entered twice, requests activation for a fresh GUID, and
''' keeps the reply only when it equals the code derived locally from that GUID.
''' </summary>
Public Class frmRegister

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim result As String
        Dim oRegKey As Microsoft.Win32.RegistryKey
        Dim HolderGUID As String
        Try

            ' Load the Embedded Privacy Policy RTF form the Resource Stream
            Dim thisExe As Reflection.Assembly
            Dim file As Stream
            thisExe = System.Reflection.Assembly.GetExecutingAssembly()
            ' The resource name is the default namespace plus the file name; if no stream comes
            ' back, LoadFile fails inside the Try and the box stays empty.
            file = thisExe.GetManifestResourceStream("QuabeTor.BetaPrivacyPolicy.rtf")
            Me.RichTextBox1.LoadFile(file, RichTextBoxStreamType.RichText)

        Catch ex As Exception
            ' No worrries on this one.
        End Try
        ' CreateSubKey opens the key or creates it, so a first run reads the defaults below; this
        ' call is outside the Try, so any exception here leaves Load.
        oRegKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor")

        result = oRegKey.GetValue("UserEmail", "")
        ' A stored email means activation was tried before, so the key-code label and box are
        ' hidden.
        If result <> "" Then
            TextBox1.Text = result
            Label3.Visible = False
            TextBox3.Visible = False
            TextBox3.Enabled = False
        End If
        result = oRegKey.GetValue("ActivationKeyCode", "False")
        ' The expected code comes from the stored GUID, or from "Cheater" when no GUID has been
        ' saved yet.
        HolderGUID = CopyProtect.ALROLIOCopyProtect(oRegKey.GetValue("GUID", "Cheater"), 3)

        ' Registered only when the stored code equals the derived one; on a first run "False" is
        ' compared with that derived value, so the form stays editable unless they happen to
        ' match.
        If oRegKey.GetValue("ActivationKeyCode", "False") = HolderGUID Then
            lblRegistered.Visible = True
            TextBox2.Visible = False
            TextBox3.Text = result
            TextBox3.Enabled = False
            TextBox1.Enabled = False
            Label2.Visible = False
            btnCancel.Visible = False
            ' Renaming the button to "OK" is what btnOK_Click checks to decide it only has to
            ' close.
            btnOK.Text = "OK"
        End If
        oRegKey.Close()
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If btnOK.Text = "OK" Then
            Close()
        End If
        Dim oRegKey As Microsoft.Win32.RegistryKey
        Dim result As String

        oRegKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor")
        result = oRegKey.GetValue("GUID", "False")

        ' ValidateEmail leaves its messages on the error provider, so a failed check shows which
        ' box needs fixing.
        If Me.ValidateEmail Then
            oRegKey.SetValue("UserEmail", TextBox1.Text.Trim)
            Label3.Visible = False
            TextBox3.Visible = False
            ' Only isValidKey sets an error on TextBox3, so this passes unless that path recorded
            ' "Invalid Key" or an empty-code message.
            If ErrorProvider1.GetError(Me.TextBox3) = "" Then
                ' A new GUID is made on each attempt and saved before the call, so Load later
                ' derives the expected code from this same GUID.
                Dim guid As Guid = System.Guid.NewGuid
                ' Format "D" gives 36 characters: 32 hex digits in five groups joined by hyphens.
                Dim MyCultureInfo As New System.Globalization.CultureInfo("en-US")
                oRegKey.SetValue("GUID", guid.ToString("D", MyCultureInfo))
                Dim WS As New com.evrotia.www1.Service1
                Dim eStatus As String
                ' The reply is either a status word or a key code for this GUID.
                eStatus = WS.Activation(TextBox1.Text.Trim, "NORTENEX DeskLog", guid.ToString("D", MyCultureInfo), Application.ProductVersion)
                Select Case eStatus
                    Case "duplicate"
                        MsgBox("You have exceeded the maximum number of activations allowed on you currecnt license.  Please contact Customer support to unlock your account or purchase additional licenses at www.evrotia.com", MsgBoxStyle.Critical, "Activation Limit Exceeded")
                        oRegKey.Close()
                        ' A duplicate closes the form, while "failure" below leaves it open so the
                        ' user can retry.
                        Me.Close()
                    Case "failure"
                        MsgBox("Unable to Activate at this time.  Please ensure you are using the Email address you used during purchase. If you need additional assisance, please contact Customer support at www.evrotia.com", MsgBoxStyle.Critical, "Activation Failure")
                        oRegKey.Close()
                    Case Else
                        ' Any other reply counts only if it equals the code derived locally from
                        ' the same GUID string.
                        If eStatus = CopyProtect.ALROLIOCopyProtect(guid.ToString("D", MyCultureInfo), 3) Then
                            ' The shared flag lets the main form treat the program as registered
                            ' without rereading the registry.
                            NORTENEXFunctions.My.frmMain.bRegistered = True
                            oRegKey.SetValue("ActivationKeyCode", eStatus)
                            oRegKey.SetValue("UserEmail", Trim(TextBox1.Text))
                            ErrorProvider1.SetError(TextBox3, "")
                            MsgBox("Success")
                            oRegKey.Close()
                            Me.Close()
                        Else
                            MsgBox("Unable to Activate at this time.  Please ensure you are using the Email address you used during purchase. If you need additional assisance, please contact Customer support at www.evrotia.com", MsgBoxStyle.Critical, "Activation Failure")
                            oRegKey.Close()
                        End If
                End Select
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in order (first box empty, second box empty, mismatch, format) and return at the
    ''' first failure; each passing step clears its own box's error.
    ''' </summary>
    Private Function ValidateEmail() As Boolean
        If Trim(TextBox1.Text) = "" Then
            Me.ErrorProvider1.SetError(Me.TextBox1, "We need a valid email to send you a Key Code.")
            Return False
        Else
            Me.ErrorProvider1.SetError(Me.TextBox1, "")
        End If
        If Trim(TextBox2.Text) = "" Then
            Me.ErrorProvider1.SetError(Me.TextBox2, "We need a valid email to send you a Key Code.")
            Return False
        Else
            Me.ErrorProvider1.SetError(Me.TextBox2, "")
        End If

        If Trim(TextBox1.Text) <> Trim(TextBox2.Text) Then
            Me.ErrorProvider1.SetError(Me.TextBox2, "These email addresses must match.  Please retry.")
            Return False
        Else
            Me.ErrorProvider1.SetError(Me.TextBox2, "")
        End If


        If Not Me.IsValidEmail(Trim(TextBox1.Text)) Then
            Me.ErrorProvider1.SetError(Me.TextBox1, "We need a valid email to send you a Key Code.")
            Return False
        Else
            Me.ErrorProvider1.SetError(Me.TextBox1, "")
        End If

        If ErrorProvider1.GetError(TextBox1) <> "" Then
            Return False
        ElseIf ErrorProvider1.GetError(TextBox2) <> "" Then
            Return False
        Else
            Return True
        End If
    End Function

    Function IsValidEmail(ByVal strIn As String) As Boolean

        ' Return true if strIn is in valid e-mail format. 

        Return System.Text.RegularExpressions.Regex.IsMatch(strIn, "^([\w-\.]+)@((\[[0-9]" & _
        "{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$")

    End Function

    Function OpenEmail(ByVal EmailAddress As String, Optional ByVal Subject As String = "", Optional ByVal Body As String = "") As Boolean
        Dim RetVal As Boolean = True
        Dim MailtoString As String
        MailtoString = (EmailAddress)
        ' The prefix test ignores case, so an address already starting with "MailTo:" is not
        ' prefixed twice.
        If LCase(Strings.Left(MailtoString, 7)) <> "mailto:" Then
            MailtoString = "mailto:" & MailtoString
        End If
        If Subject <> "" Then
            MailtoString = MailtoString & "?subject=" & Subject
        End If
        If Body <> "" Then
            MailtoString = MailtoString & IIf(Subject <> "", "&", "?") & "body=" & Body
        End If

        Try
            ' Process.Start hands the URI to the shell's mail handler; any exception turns into a
            ' False result.
            Process.Start(MailtoString)
        Catch
            RetVal = False
        End Try
        Return RetVal
    End Function

    ''' <summary>
    ''' Manual path: compares a typed code with the one derived from the stored GUID and saves it on
    ''' a match.
    ''' </summary>
    Private Function isValidKey() As Boolean
        Dim oRegKey As Microsoft.Win32.RegistryKey
        Dim result As String
        Dim md5key As String
        If TextBox3.Text.Trim = "" Then
            Me.ErrorProvider1.SetError(TextBox3, "Please Enter a valid Activation Code")
            Return False
        End If
        oRegKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\\EvroTia\\QuabeTor")
        ' "INVALID" stands in when no GUID has been saved, so the derived code then comes from
        ' that text.
        result = oRegKey.GetValue("GUID", "INVALID")
        md5key = CopyProtect.ALROLIOCopyProtect(result, 3)
        ' Both sides are compared after trimming, so spaces pasted around the code do not cause a
        ' mismatch.
        If Trim(TextBox3.Text) = md5key Then
            oRegKey.SetValue("ActivationKeyCode", md5key)
            oRegKey.SetValue("UserEmail", Trim(TextBox1.Text))
            ErrorProvider1.SetError(TextBox3, "")
            Return True
        Else
            ErrorProvider1.SetError(TextBox3, "Invalid Key")
            Return False
        End If
    End Function

End Class
