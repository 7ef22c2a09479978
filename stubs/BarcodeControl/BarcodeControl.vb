' Stand-in for the barcode control that SampleApplication.Designer.vb names: outside code that
' no registry serves. It holds only the members that the designer file sets; ZXing.Net encodes
' the data and this control draws the bars, the bearer bars and the text for real.
Namespace TechnoRiver.BarcodeDeveloper
Public Class BarcodeControl
    Inherits Control

    Public Enum BarcodeSymbology
        Code39
        Code39ASCII
        I2of5
        ITF14
    End Enum

    Public Enum BarcodeBearersBar
        None
        Rectangle
    End Enum

    Public Enum BarcodeRotation
        Angle0
    End Enum

    'Lengths are kept in inches and drawn at 96 pixels to the inch.
    Private Const MilliPerInch As Decimal = 25.4D
    Private Const Dpi As Integer = 96

    Private narrowBarWidth, boundaryZoneX, boundaryZoneY, textDistance As Decimal

    Public Property BarcodeData As String = ""
    Public Property Symbology As BarcodeSymbology
    Public Property BearersBar As BarcodeBearersBar
    Public Property BarRatio As Double
    Public Property TextFilter As String
    Public Property PreviousRotation As BarcodeRotation

    Public Property NarrowBarWidthInch As Decimal
        Get
            Return narrowBarWidth
        End Get
        Set(ByVal value As Decimal)
            narrowBarWidth = value
        End Set
    End Property

    Public Property NarrowBarWidthMilli As Decimal
        Get
            Return narrowBarWidth * MilliPerInch
        End Get
        Set(ByVal value As Decimal)
            narrowBarWidth = value / MilliPerInch
        End Set
    End Property

    Public Property BoundaryZoneXInch As Decimal
        Get
            Return boundaryZoneX
        End Get
        Set(ByVal value As Decimal)
            boundaryZoneX = value
        End Set
    End Property

    Public Property BoundaryZoneXMilli As Decimal
        Get
            Return boundaryZoneX * MilliPerInch
        End Get
        Set(ByVal value As Decimal)
            boundaryZoneX = value / MilliPerInch
        End Set
    End Property

    Public Property BoundaryZoneYInch As Decimal
        Get
            Return boundaryZoneY
        End Get
        Set(ByVal value As Decimal)
            boundaryZoneY = value
        End Set
    End Property

    Public Property BoundaryZoneYMilli As Decimal
        Get
            Return boundaryZoneY * MilliPerInch
        End Get
        Set(ByVal value As Decimal)
            boundaryZoneY = value / MilliPerInch
        End Set
    End Property

    Public Property TextDistanceInch As Decimal
        Get
            Return textDistance
        End Get
        Set(ByVal value As Decimal)
            textDistance = value
        End Set
    End Property

    Public Property TextDistanceMilli As Decimal
        Get
            Return textDistance * MilliPerInch
        End Get
        Set(ByVal value As Decimal)
            textDistance = value / MilliPerInch
        End Set
    End Property

    Public Property BarcodeWidthInch As Decimal
        Get
            Return CDec(Width) / Dpi
        End Get
        Set(ByVal value As Decimal)
            Width = Pixels(value)
        End Set
    End Property

    Public Property BarcodeWidthMilli As Decimal
        Get
            Return BarcodeWidthInch * MilliPerInch
        End Get
        Set(ByVal value As Decimal)
            BarcodeWidthInch = value / MilliPerInch
        End Set
    End Property

    Public Property BarcodeHeightInch As Decimal
        Get
            Return CDec(Height) / Dpi
        End Get
        Set(ByVal value As Decimal)
            Height = Pixels(value)
        End Set
    End Property

    Public Property BarcodeHeightMilli As Decimal
        Get
            Return BarcodeHeightInch * MilliPerInch
        End Get
        Set(ByVal value As Decimal)
            BarcodeHeightInch = value / MilliPerInch
        End Set
    End Property

    Private Shared Function Pixels(ByVal inches As Decimal) As Integer
        Return CInt(Math.Round(inches * Dpi))
    End Function

    'Plain Code 39 holds only these; Code 39 ASCII spells the rest of ASCII in pairs of them.
    Private Const Code39Characters As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ-. $/+%"

    'ITF14 is Interleaved 2 of 5 of fourteen digits: an odd count gets the GS1 mod-10 check digit, so 13 digits make an ITF-14.
    Private Function EncodedData() As String
        If Symbology = BarcodeSymbology.Code39 AndAlso BarcodeData.Any(Function(c) Not Code39Characters.Contains(c)) Then
            Throw New ArgumentException("Plain Code 39 cannot encode " & BarcodeData & "; Code 39 ASCII can.")
        End If
        If Symbology <> BarcodeSymbology.ITF14 OrElse BarcodeData.Length Mod 2 = 0 Then Return BarcodeData
        Dim sum As Integer = 0
        For i As Integer = 0 To BarcodeData.Length - 1
            sum += Val(BarcodeData(BarcodeData.Length - 1 - i)) * If(i Mod 2 = 0, 3, 1)
        Next
        Return BarcodeData & (10 - sum Mod 10) Mod 10
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim data As String = EncodedData()
        Dim modules As Boolean() = If(Symbology = BarcodeSymbology.I2of5 OrElse Symbology = BarcodeSymbology.ITF14, New ZXing.OneD.ITFWriter().encode(data), New ZXing.OneD.Code39Writer().encode(data))
        'Each run of ZXing's modules is one bar or space: a run of one module is narrow, a longer one wide.
        Dim narrow As Integer = Math.Max(1, Pixels(narrowBarWidth))
        Dim wide As Integer = CInt(Math.Round(narrow * BarRatio))
        Dim runs As New List(Of Integer)
        Dim start As Integer = 0
        For i As Integer = 1 To modules.Length
            If i = modules.Length OrElse modules(i) <> modules(start) Then
                runs.Add(If(i - start = 1, narrow, wide))
                start = i
            End If
        Next

        Dim barsWidth As Integer = runs.Sum()
        Dim left As Integer = Pixels(boundaryZoneX)
        Dim top As Integer = Pixels(boundaryZoneY)
        Dim textTop As Integer = Height - top - Font.Height
        Dim bottom As Integer = textTop - Pixels(textDistance)
        Using fore As New SolidBrush(ForeColor), back As New SolidBrush(BackColor)
            If BearersBar = BarcodeBearersBar.Rectangle Then
                'The frame keeps a quiet zone of ten narrow bars between itself and the bars.
                Dim thickness As Integer = 2 * narrow
                Dim frame As New Rectangle(left, top, barsWidth + 2 * (thickness + 10 * narrow), bottom - top)
                e.Graphics.FillRectangle(fore, frame)
                frame.Inflate(-thickness, -thickness)
                e.Graphics.FillRectangle(back, frame)
                left = frame.Left + 10 * narrow
                top = frame.Top
                bottom = frame.Bottom
            End If
            'The text is centred under the bars.
            Dim text As New RectangleF(left, textTop, barsWidth, Font.Height)
            For i As Integer = 0 To runs.Count - 1 Step 2
                e.Graphics.FillRectangle(fore, left, top, runs(i), bottom - top)
                left += runs(i) + If(i + 1 < runs.Count, runs(i + 1), 0)
            Next
            Using format As New StringFormat(StringFormatFlags.NoWrap Or StringFormatFlags.NoClip) With {.Alignment = StringAlignment.Center}
                e.Graphics.DrawString(data, Font, fore, text, format)
            End Using
        End Using
    End Sub
End Class
End Namespace
