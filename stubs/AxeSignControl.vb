' Stand-in for the signature pad's ActiveX control that frmSDKSample hosts (AxeSign.AxeSignControl and
' its enum eSign._HashType). There is no pad and no COM here: this plain Windows Forms control keeps
' the signer details and the appearance, signs at once on StartSign (the SHA1 digest of HashData, the
' details, the signing time and the appearance) and draws the signature.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Globalization
Imports System.Linq
Imports System.Security.Cryptography
Imports System.Text
Imports System.Windows.Forms

Namespace eSign
    ''' <summary>The digest methods that the control knows.</summary>
    Public Enum _HashType
        SHA1
    End Enum
End Namespace

Namespace AxeSign
    Public Class AxeSignControl
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>Raised when the control is double-clicked, before it signs.</summary>
        Public Event DblClick(ByVal sender As Object, ByVal e As EventArgs)

        ''' <summary>The details, digest and appearance that make one signature.</summary>
        Private Class Signature
            ' Name, org unit, org, city, state, country, e-mail, location.
            Public Details As String()
            Public Digest As String
            Public SignedAt As DateTime
            Public PenColor As Color = Color.Black
            Public ShowName As Boolean = True
            Public ShowDate As Boolean = True
            Public ShowLogo As Boolean = True
            Public ShowLabels As Boolean

            Public Function Copy() As Signature
                Return DirectCast(MemberwiseClone(), Signature)
            End Function
        End Class

        ' The details and appearance for the next signature, and the signature held (Nothing when none).
        Private pending As New Signature()
        Private held As Signature

        Public Property OcxState As AxHost.State
        Public Property HashType As eSign._HashType
        Public Property HashData As String

        Public Sub New()
            BackColor = Color.White
        End Sub

        Public Function SetSignerDetailsEx(ByVal name As String, ByVal orgUnit As String, ByVal org As String, ByVal city As String, ByVal state As String, ByVal country As String, ByVal eMail As String, ByVal location As String) As Short
            If String.IsNullOrEmpty(name) Then Return 1
            pending.Details = {name, orgUnit, org, city, state, country, eMail, location}
            Return 0
        End Function

        ''' <summary>The pen colour comes as ColorTranslator.ToOle gives it; a flag is on when not 0.</summary>
        Public Sub SetSignAppearanceOptionsEx(ByVal penColor As UInteger, ByVal showName As Short, ByVal showDate As Short, ByVal showLogo As Short, ByVal reserved As Short, ByVal showLabels As Short)
            pending.PenColor = ColorTranslator.FromOle(CInt(penColor))
            pending.ShowName = showName <> 0
            pending.ShowDate = showDate <> 0
            pending.ShowLogo = showLogo <> 0
            pending.ShowLabels = showLabels <> 0
        End Sub

        ''' <summary>Signs HashData at once with the signer details set; without them nothing is signed.</summary>
        Public Sub StartSign()
            held = Nothing
            Dim hash As String = Digest(HashType, HashData)
            If pending.Details IsNot Nothing AndAlso hash IsNot Nothing Then
                held = pending.Copy()
                held.Digest = hash
                held.SignedAt = DateTime.Now
            End If
            Invalidate()
        End Sub

        Public Function IsSigned() As Short
            Return If(held Is Nothing, 0S, 1S)
        End Function

        ''' <summary>The signature as one string of escaped fields, or Nothing when none is held.</summary>
        Public Function GetSignData() As String
            If held Is Nothing Then Return Nothing
            Dim fields As New List(Of String) From {held.Digest}
            fields.AddRange(held.Details)
            fields.Add(held.SignedAt.ToString("o", CultureInfo.InvariantCulture))
            fields.Add(ColorTranslator.ToOle(held.PenColor).ToString(CultureInfo.InvariantCulture))
            For Each shown As Boolean In {held.ShowName, held.ShowDate, held.ShowLogo, held.ShowLabels}
                fields.Add(If(shown, "1", "0"))
            Next
            Return String.Join(";", fields.Select(AddressOf Uri.EscapeDataString))
        End Function

        ''' <summary>Loads a string from GetSignData; for Nothing or one it cannot read, no signature is held.</summary>
        Public Sub OpenSign(ByVal data As String)
            held = Nothing
            Invalidate()
            If data Is Nothing Then Return
            Dim fields As String() = data.Split(";"c).Select(AddressOf Uri.UnescapeDataString).ToArray()
            Dim signedAt As DateTime, ole As Integer
            If fields.Length <> 15 OrElse
                Not DateTime.TryParseExact(fields(9), "o", CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind, signedAt) OrElse
                Not Integer.TryParse(fields(10), NumberStyles.Integer, CultureInfo.InvariantCulture, ole) Then Return
            held = New Signature With {
                .Digest = fields(0), .Details = fields.Skip(1).Take(8).ToArray(), .SignedAt = signedAt,
                .PenColor = ColorTranslator.FromOle(ole), .ShowName = fields(11) = "1", .ShowDate = fields(12) = "1",
                .ShowLogo = fields(13) = "1", .ShowLabels = fields(14) = "1"}
        End Sub

        ''' <summary>The details of the signature held, empty when none is held.</summary>
        Public Sub GetSignerDetailsEx(ByRef name As String, ByRef orgUnit As String, ByRef org As String, ByRef city As String, ByRef state As String, ByRef country As String, ByRef eMail As String, ByRef location As String)
            Dim details As String() = If(held Is Nothing, Enumerable.Repeat("", 8).ToArray(), held.Details)
            name = details(0) : orgUnit = details(1) : org = details(2) : city = details(3)
            state = details(4) : country = details(5) : eMail = details(6) : location = details(7)
        End Sub

        ''' <summary>0 when the digest of HashData by HashType equals the signed one, 1 when it differs,
        ''' 2 when there is no digest method for HashType.</summary>
        Public Function VerifyDocument() As Short
            Dim hash As String = Digest(HashType, HashData)
            If hash Is Nothing Then Return 2
            Return If(held IsNot Nothing AndAlso held.Digest = hash, 0S, 1S)
        End Function

        ''' <summary>No signature, no signer details, the default appearance.</summary>
        Public Sub ClearSign()
            pending = New Signature()
            held = Nothing
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Shared Function Digest(ByVal type As eSign._HashType, ByVal data As String) As String
            If type <> eSign._HashType.SHA1 Then Return Nothing
            Using sha As SHA1 = SHA1.Create()
                Return BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(If(data, "")))).Replace("-", "")
            End Using
        End Function

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            RaiseEvent DblClick(Me, e)
            StartSign()
        End Sub

        ''' <summary>The signer's name as the ink in the pen colour; below it the name and the date, with
        ''' their labels where Labels is on, and a blank logo placeholder.</summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If held Is Nothing Then Return
            Dim g As Graphics = e.Graphics
            g.TextRenderingHint = TextRenderingHint.SingleBitPerPixelGridFit
            Using ink As New Font(Font.FontFamily, 16, FontStyle.Bold Or FontStyle.Italic), brush As New SolidBrush(held.PenColor)
                g.DrawString(held.Details(0), ink, brush, 4, 4)
            End Using
            Dim y As Single = 40
            If held.ShowName Then
                g.DrawString(If(held.ShowLabels, "Name: ", "") & held.Details(0), Font, Brushes.Black, 4, y)
                y += 16
            End If
            If held.ShowDate Then
                g.DrawString(If(held.ShowLabels, "Date: ", "") & held.SignedAt.ToString("g"), Font, Brushes.Black, 4, y)
            End If
            If held.ShowLogo Then g.DrawRectangle(Pens.Gray, Width - 29, Height - 29, 24, 24)
        End Sub
    End Class
End Namespace
