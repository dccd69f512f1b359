Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports Sample
Imports Xunit

''' <summary>The form's jobs, each through the buttons of a program started by its own Main.</summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance of the class for each test, so each test starts its own program,
    ''' and Dispose closes it.
    ''' </summary>
    Private ReadOnly program As New SampleProgram()
    ''' <summary>
    ''' The eight values follow the order of the control's details. The second one holds a ';', the
    ''' separator that GetSignData joins its escaped fields with, so it must survive as one field.
    ''' </summary>
    Private Shared ReadOnly signer As String() = {"Ada Lovelace", "R&D; Engines", "Analytical Ltd", "London", "Middlesex", "UK", "ada@example.org", "Room 1"}

    Public Sub Dispose() Implements IDisposable.Dispose
        program.Dispose()
    End Sub

    ''' <summary>
    ''' The boxes come in the same order as signer, so index i pairs each box with signer(i).
    ''' </summary>
    Private Shared Function Fields(ByVal f As frmSDKSample) As TextBox()
        Return {f.txtSignerName, f.txtOrgUnit, f.txtOrg, f.txtCity, f.txtState, f.txtCountry, f.txteMail, f.txtLocation}
    End Function

    ''' <summary>Fills in the signer, presses Set Signer Details, types the text.</summary>
    Private Shared Sub Prepare(ByVal f As frmSDKSample, ByVal text As String)
        For i As Integer = 0 To 7
            Fields(f)(i).Text = signer(i)
        Next
        ' The details must be set before Start Sign, because the control's StartSign keeps no
        ' signature while no signer details are pending.
        f.cmdSignerDetails.PerformClick()
        f.txtHashData.Text = text
    End Sub

    Private Shared Sub AssertDefaultOptions(ByVal f As frmSDKSample)
        ' The colours are compared by ToArgb because Color equality also compares the name, so
        ' Color.Black would not equal an unnamed colour with the same channels.
        Assert.Equal({True, True, True, False}, {f.chkName.Checked, f.chkDate.Checked, f.chkLogo.Checked, f.chkLabels.Checked})
        Assert.Equal(Color.Black.ToArgb(), f.txtColor.BackColor.ToArgb())
    End Sub

    <Fact>
    Public Sub StartShowsNameDateAndLogoCheckedAndABlackPen()
        program.Run(AddressOf AssertDefaultOptions)
    End Sub

    <Fact>
    Public Sub SetSignerDetailsDisablesItsButtonButNotForABlankName()
        Dim messages As List(Of String) = program.Run(
            Sub(f)
                ' A name of only spaces counts as blank. The button stays enabled, and the single
                ' message checked at the end shows that the second click opens no box.
                f.txtSignerName.Text = "   "
                f.cmdSignerDetails.PerformClick()
                Assert.True(f.cmdSignerDetails.Enabled)
                f.txtSignerName.Text = "Ada"
                f.cmdSignerDetails.PerformClick()
                Assert.False(f.cmdSignerDetails.Enabled)
            End Sub)
        Assert.Equal({"Signername cannot be blank."}, messages)
    End Sub

    <Fact>
    Public Sub ChosenPenColourShowsInTheSwatchAndInksTheSignature()
        Dim red As Color = Color.FromArgb(255, 0, 0)
        program.Run(
            Sub(f)
                ' The dialog is preset before the click, so the colour the click picks up is red.
                f.CDialog.Color = red
                f.cmdColor.PerformClick()
                Assert.Equal(red.ToArgb(), f.txtColor.BackColor.ToArgb())
                ' The options are applied before signing so the pending appearance carries the pen
                ' colour into the signature.
                f.cmdSignOptions.PerformClick()
                Assert.False(f.cmdSignOptions.Enabled)
                Prepare(f, "Notes on the engine")
                f.cmdStartSign.PerformClick()
                ' OnPaint draws only the inked name in the pen colour, with single-bit text
                ' rendering and no antialiasing, so a pixel exactly matching red's ARGB proves the
                ' ink.
                Using picture As New Bitmap(f.IntegriSign.Width, f.IntegriSign.Height)
                    f.IntegriSign.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
                    Dim inked As Boolean = False
                    For x As Integer = 0 To picture.Width - 1
                        For y As Integer = 0 To picture.Height - 1
                            ' OrElse skips GetPixel once an inked pixel has been found.
                            inked = inked OrElse picture.GetPixel(x, y).ToArgb() = red.ToArgb()
                        Next
                    Next
                    Assert.True(inked)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub GetSignDetailsAfterClearAllGivesBackTheSignedDetails()
        program.Run(
            Sub(f)
                Prepare(f, "Notes on the engine")
                f.cmdStartSign.PerformClick()
                ' Clear All empties the boxes, so the values that Get Sign Details puts back must
                ' come from the signature made by Start Sign.
                f.cmdClearAll.PerformClick()
                f.cmdGetSignDetails.PerformClick()
                Assert.Equal(signer, Fields(f).Select(Function(box) box.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub VerifyDocumentTellsWhetherTheSignedTextChanged()
        ' Without signer details Start Sign signs nothing, and Verify Document says nothing.
        Assert.Empty(program.Run(
            Sub(f)
                f.txtHashData.Text = "pay 100 to Bob"
                f.cmdStartSign.PerformClick()
                f.cmdVerifyDocument.PerformClick()
            End Sub))
        Dim messages As List(Of String) = program.Run(
            Sub(f)
                ' The first verify uses the signed text, so it reports no change. Changing 100 to
                ' 900 changes the SHA1 digest of HashData, so the second reports a change, and the
                ' messages come in box order.
                Prepare(f, "pay 100 to Bob")
                f.cmdStartSign.PerformClick()
                f.cmdVerifyDocument.PerformClick()
                f.txtHashData.Text = "pay 900 to Bob"
                f.cmdVerifyDocument.PerformClick()
            End Sub)
        Assert.Equal({"Hashed content not changed after signing.", "Hashed content changed after signing."}, messages)
    End Sub

    <Fact>
    Public Sub DoubleClickOnTheControlSignsTheText()
        Dim messages As List(Of String) = program.Run(
            Sub(f)
                Prepare(f, "pay 100 to Bob")
                ' OnDoubleClick is protected, so it is invoked through reflection. Virtual
                ' dispatch reaches the control's override, which raises DblClick and then calls
                ' StartSign.
                GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.IntegriSign, {EventArgs.Empty})
                f.cmdVerifyDocument.PerformClick()
            End Sub)
        Assert.Equal({"Hashed content not changed after signing."}, messages)
    End Sub

    <Fact>
    Public Sub ClearAllEmptiesTheFieldsAndRestoresTheDefaults()
        program.Run(
            Sub(f)
                Prepare(f, "pay 100 to Bob")
                f.chkName.Checked = False
                f.chkLabels.Checked = True
                f.txtColor.BackColor = Color.Blue
                ' Options are applied so that Clear All has non-default state to undo and a
                ' disabled button to re-enable.
                f.cmdSignOptions.PerformClick()
                f.cmdClearAll.PerformClick()
                Assert.All(Fields(f), Sub(box) Assert.Equal("", box.Text))
                AssertDefaultOptions(f)
                Assert.True(f.cmdSignerDetails.Enabled AndAlso f.cmdSignOptions.Enabled)
            End Sub)
    End Sub
End Class
