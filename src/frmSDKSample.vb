Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices


Public Class frmSDKSample
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Signature data from the last successful signing, or Nothing.
    ''' </summary>
    Private SignData As String
    Private RetVal As Short
    ' This is from MSDN for print capture
    ' Printing.
    Private printFont As Font
    Private printWholeForm As Boolean = False
    ' Print Screen
    ' Bit Block Transfer to transfer memory image to printer
    <DllImport("gdi32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function BitBlt(ByVal hdcDest As IntPtr, _
    ByVal nXDest As Integer, ByVal nYDest As Integer, _
    ByVal nWidth As Integer, ByVal nHeight As Integer, _
    ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, _
    ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean
    End Function

    Private memImage As Bitmap

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(My.Forms.frmSDKSample)
    End Sub

    Private Sub frmSDKSample_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkName.Checked = True
        chkDate.Checked = True
        chkLogo.Checked = True
    End Sub

    '## Start Drag and drop actions

    'Signing with drag and drop action.
    'Call the start sign method and now the event should be fired.
    'In this event follow the method explained for drag and drop mode.
    '##
    Private Sub cmdSignerDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSignerDetails.Click
        'Set SignData to VbNullString for the creation of  a new signature
        SignData = Nothing
        'Assign value to the signer name
        'This is the most important parameter for drag and drop mode.
        'This has to be given as the first property other wise Set All properties function will fail.
        RetVal = IntegriSign.SetSignerDetailsEx(Trim(txtSignerName.Text), Trim(txtOrgUnit.Text), Trim(txtOrg.Text), Trim(txtCity.Text), Trim(txtState.Text), Trim(txtCountry.Text), Trim(txteMail.Text), Trim(txtLocation.Text))
        ' Trim turns a name of only spaces into an empty string. Return values other than 0, 1 and
        ' 2 show nothing and leave the button enabled.
        If RetVal = 0 Then
            'If return value is zero, this means Cert details are  set successfully
            cmdSignerDetails.Enabled = False
        ElseIf RetVal = 1 Or RetVal = 2 Then
            'Awating your signer name
            MsgBox("Signername cannot be blank.", MsgBoxStyle.Information, "IntegriSign")
        End If

    End Sub

    '## End of Drag and drop action

    'Signing with drag and drop action.
    'Call the start sign method and now the event should be fired.
    'In this event follow the method explained for drag and drop mode.

    'In this event create document and send the content in hash format in drag and drop mode.
    Private Sub cmdSignOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSignOptions.Click
        'This sets the Pen color of the integrisign active x control appearance.
        Dim Pc As Integer
        ' ToOle packs the color as blue-green-red, e.g. pure red gives 255 and pure blue gives
        ' 16711680. Convert.ToUInt32 throws OverflowException if Pc is negative.
        Pc = ColorTranslator.ToOle(txtColor.BackColor)

        'Set SignData to Nothing for the creation of a new signature
        SignData = Nothing
        ' CShort of a Boolean gives -1 for True and 0 for False, so checked options reach the
        ' control as -1.
        IntegriSign.SetSignAppearanceOptionsEx(Convert.ToUInt32(Pc), CShort(chkName.Checked), CShort(chkDate.Checked), CShort(chkLogo.Checked), 0, CShort(chkLabels.Checked))

        ' Stays disabled until Clear All enables it again.
        cmdSignOptions.Enabled = False

    End Sub

    ' We will use this handler to set the content in hash format.
    Private Sub cmdStartSign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStartSign.Click
        'Set SignData to Nothing for the creation of a new signature
        SignData = Nothing
        'Set the hash type for SHA1 method of creating digest 
        IntegriSign.HashType = eSign._HashType.SHA1
        ' This is the most important parameter for drag and drop mode.Here we are sending the content in hash format.
        IntegriSign.HashData = txtHashData.Text
        IntegriSign.StartSign()
        ' SignData is set only when the control reports a signature; otherwise it stays Nothing.
        If IntegriSign.IsSigned() = 1 Then
            ' After signing, get the ssd, and store in back end
            SignData = IntegriSign.GetSignData()
        End If
    End Sub

    ''' <summary>
    ''' Uses SignData from the last successful Start Sign in this session. Set Signer Details, Set
    ''' Sign Options and Start Sign all reset it to Nothing first. The hash type and data are set
    ''' before OpenSign in the same way as when signing.
    ''' </summary>
    Private Sub cmdGetSignDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetSignDetails.Click
        'Set the hash type for SHA1 method of creating digest
        IntegriSign.HashType = eSign._HashType.SHA1
        ' This is the most important parameter for drag and drop mode.Here we are sending the content in hash format.
        IntegriSign.HashData = txtHashData.Text
        ' open and verify the ssd
        IntegriSign.OpenSign(SignData)
        'Read all the properties of the signer name
        Dim City As String, Country As String, eMail As String, Location As String, OrgUnit As String, Org As String
        Dim Name As String, State As String
        IntegriSign.GetSignerDetailsEx(Name, OrgUnit, Org, City, State, Country, eMail, Location)
        txtSignerName.Text = Name
        txtOrgUnit.Text = OrgUnit
        txtOrg.Text = Org
        txtCity.Text = City
        txtState.Text = State
        txtCountry.Text = Country
        txteMail.Text = eMail
        txtLocation.Text = Location

    End Sub


    ' Verify that hash data isn't changed after signing
    Private Sub cmdVerifyDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerifyDocument.Click

        ' When nothing is signed, no check is made and no message is shown.
        If IntegriSign.IsSigned() = 1 Then
            'Set the hash type for SHA1 method of creating digest 
            IntegriSign.HashType = eSign._HashType.SHA1
            'This is the most important parameter for drag and drop mode.Here we are sending the content in hash format.
            IntegriSign.HashData = txtHashData.Text
            ' Here we verify the ssd with the content of the respective  document
            Dim verifyStatus As Long
            verifyStatus = IntegriSign.VerifyDocument()
            'If return value is 0, this means the content signed is same as the one provided at the time of displaying, otherwise no
            Select Case verifyStatus
                ' Status values other than 0, 1 and 2 show no message.
                Case 0
                    MsgBox("Hashed content not changed after signing.", MsgBoxStyle.Information, "IntegriSign")
                Case 1
                    MsgBox("Hashed content changed after signing.", MsgBoxStyle.Critical, "IntegriSign")
                Case 2
                    MsgBox("Hashing was not implemented", MsgBoxStyle.Information, "IntegriSign")
            End Select
        End If


    End Sub


    ''' <summary>
    ''' The hash data text and SignData are left as they are.
    ''' </summary>
    Private Sub cmdClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearAll.Click
        'Reinitializes the activeX control
        IntegriSign.ClearSign()
        'This enables user to change the sign options once clear sign is done
        cmdSignerDetails.Enabled = True
        cmdSignOptions.Enabled = True

        'Clear all the fields while clicking "clear all" 
        txtSignerName.Text = Nothing
        txtOrgUnit.Text = Nothing
        txtOrg.Text = Nothing
        txtCity.Text = Nothing
        txtState.Text = Nothing
        txtCountry.Text = Nothing
        txteMail.Text = Nothing
        txtLocation.Text = Nothing
        ' These values match the form's state after load: Labels unchecked, pen color black.
        chkName.Checked = True
        chkDate.Checked = True
        chkLogo.Checked = True
        chkLabels.Checked = False
        txtColor.BackColor = Color.Black

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        BuildFormImage()
        ' The document is assigned before the dialog opens so the chosen printer settings apply to
        ' PrintDoc1.
        PrintDialog1.Document = PrintDoc1
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDoc1.Print()
        End If
        memImage.Dispose()
    End Sub

    ' Generates a click of the Print button and stores a bitmap image of form in the program's memory using BuildFormImage Function. 
    ' Initiates the printing of the bitmap image dynamically using 'BitBlt' function.
    Private Sub PrintDoc1_PrintPage( _
                ByVal sender As Object, _
                ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
                Handles PrintDoc1.PrintPage

        With e.Graphics
            ' memImage is disposed by cmdPrint_Click once printing has ended, and e.Graphics by the
            ' print controller that owns it, so every print needs a fresh BuildFormImage first.
            .DrawImage(memImage, 0, 0)
        End With

        ' When the last page has printed, set e.HasMorePages to False.
        ' In this case, print the entire form.
        e.HasMorePages = False

    End Sub

    Private Sub cmdColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdColor.Click
        'This displays a color dialog to call the color.
        CDialog.ShowDialog()
        ' The dialog result is not checked, so on Cancel the dialog's previous color is applied.
        txtColor.BackColor = CDialog.Color

    End Sub

    ''' <summary>
    ''' Sets the same hash type and content as Start Sign, so signing begun from the control covers
    ''' the same text.
    ''' </summary>
    Private Sub IntegriSign_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles IntegriSign.DblClick
        IntegriSign.HashType = eSign._HashType.SHA1
        ' This is the most important parameter for drag and drop mode.Here we are sending the content in hash format.
        IntegriSign.HashData = txtHashData.Text
    End Sub

    ' This procedure is invoked on clicking the Print button.  It creates a graphic
    ' region the same size as the form and copies the form to the
    ' region using BitBlt.
    Private Sub BuildFormImage()
        ' Get a graphics object for the form.
        Dim g As Graphics = Me.CreateGraphics()

        ' This bitmap will hold the form image.
        memImage = New Bitmap(Size.Width, _
                              Size.Height, g)

        ' Draw to the bitmap.
        Dim mg As Graphics = Graphics.FromImage(memImage)

        ' CreateGraphics covers only the client area, so the copy starts at the client origin. The
        ' bitmap is sized to the outer window, so its area beyond the client rectangle receives
        ' nothing from the copy.
        Dim dc1 As IntPtr = g.GetHdc()
        Dim dc2 As IntPtr = mg.GetHdc()

        ' Transfer the Screen to the Bitmap
        BitBlt(dc2, 0, 0, _
            ClientRectangle.Width, ClientRectangle.Height, _
            dc1, 0, 0, CopyPixelOperation.SourceCopy)

        ' Each GetHdc must be matched by ReleaseHdc before that Graphics object is used again.
        g.ReleaseHdc(dc1)
        mg.ReleaseHdc(dc2)
        mg.Dispose()
        g.Dispose()
    End Sub 'BuildFormImage
End Class
