''' <summary>
''' Draws a shaded, exploded pie chart into a PictureBox from name and value pairs, and maps mouse
''' points back to slices. Values live in shared lists, so every instance reads the same data set,
''' which ClearValues empties and AddValue fills. DrawChart turns the values into running angles and
''' paints a dark slice layer, a coloured slice layer and a label layer into three bitmaps. It then
''' calls RedrawChart, which stacks those layers into the box's image. SelectSlice repeats
''' DrawChart's geometry to hit-test a point, and its redraws need DrawChart to have run first.
''' </summary>
Public Class PieChart
    Private m_BitmapDark As Bitmap
    Private m_BitmapLight As Bitmap
    Private m_BitmapLabel As Bitmap
    ''' <summary>
    ''' Colours are chosen by a counter of non-empty slices that cycles after 15 entries, so a
    ''' sixteenth drawn slice reuses blue.
    ''' </summary>
    Private m_Colors() As Color = New Color() {Color.Blue, Color.Green, Color.Cyan, Color.Red, Color.Magenta, Color.Yellow, Color.BlueViolet, Color.Orange, Color.LightBlue, Color.LightGreen, Color.LightCyan, Color.Pink, Color.Maroon, Color.LightYellow, Color.SkyBlue}
    Private m_SortAngles As ArrayList
    ''' <summary>
    ''' Shared, so all instances draw and hit-test one data set; a name and the value at the same
    ''' index form one slice.
    ''' </summary>
    Private Shared m_Names As New ArrayList
    ''' <summary>
    ''' Values are kept as text and parsed with Convert.ToInt64 when angles are built, so a
    ''' non-integer string throws there.
    ''' </summary>
    Private Shared m_Values As New ArrayList
    ''' <summary>
    ''' -1 means no slice; ClearValues resets it so the next hit always counts as a change.
    ''' </summary>
    Private Shared m_LastSliceSelected As Integer = -1
    ''' <summary>
    ''' Call before adding a new data set, since AddValue otherwise appends to the previous values.
    ''' </summary>
    Shared Sub ClearValues()
        m_Names.Clear()
        m_Values.Clear()
        m_LastSliceSelected = -1
    End Sub
    Sub AddValue(ByVal Name As String, ByVal Value As String)
        m_Names.Add(Name)
        m_Values.Add(Value)
    End Sub

    ''' <summary>
    ''' Rebuilds all three layer bitmaps at the box's client size, so it has to run again after the
    ''' data or the box size changes.
    ''' </summary>
    Sub DrawChart(ByRef PicBox As PictureBox)
        Dim vAngles As Array = ConvertValuesToAngles(m_Values.ToArray)
        m_BitmapDark = Nothing
        m_BitmapLight = Nothing
        m_BitmapLabel = Nothing
        Dim vPieRadius As Integer
        Dim vLastLabelY As Integer = 0
        Dim vGraphics As Graphics = PicBox.CreateGraphics
        m_BitmapDark = New Bitmap(PicBox.ClientSize.Width, PicBox.ClientSize.Height, vGraphics)
        m_BitmapLight = New Bitmap(PicBox.ClientSize.Width, PicBox.ClientSize.Height, vGraphics)
        m_BitmapLabel = New Bitmap(PicBox.ClientSize.Width, PicBox.ClientSize.Height, vGraphics)
        Dim vGraphicsDark As Graphics = Graphics.FromImage(m_BitmapDark)
        Dim vGraphicsLight As Graphics = Graphics.FromImage(m_BitmapLight)
        Dim vGraphicsLabel As Graphics = Graphics.FromImage(m_BitmapLabel)
        Dim vHeight As Integer = PicBox.Height
        Dim vWidth As Integer = PicBox.Width
        Dim vHeightFraction As Single = 0.6
        Dim vPieHeight As Integer = Convert.ToInt32(vHeight * vHeightFraction)
        Dim vWidthFraction As Single = 0.625
        Dim vPieWidth As Integer = Convert.ToInt32(vWidth * vWidthFraction)
        ' For a 400x300 box, this gives a 250x180 pie area at left 75, top 60, and a drawn ellipse
        ' 230 wide by 140 high.
        Dim vTop As Integer = Math.Round((vHeight - vPieHeight) / 2)
        Dim vLeft As Integer = Math.Round((vWidth - vPieWidth) / 2)
        Dim vShadow As Double = 10
        Dim vShadowPad As Integer = vShadow * 2
        Dim vCenterPad As Integer = 20
        Dim vEllipseHeight As Integer = vPieHeight - vShadowPad - vCenterPad
        Dim vEllipseWidth As Integer = vPieWidth - vShadowPad
        Dim vScaleX As Single = 1
        ' For the 230x140 example vScaleY is about 0.61, shrinking vertical offsets to match the
        ' flat ellipse; when the ellipse is taller than wide, the horizontal axis is scaled
        ' instead.
        Dim vScaleY As Single = (vEllipseHeight / vEllipseWidth)
        If vEllipseHeight > vEllipseWidth Then
            vScaleX = vEllipseWidth / vEllipseHeight
            vScaleY = 1
        End If

        Dim vCounter As Short = 0
        Dim vCtr As Integer
        ' Slice vCtr spans vAngles(vCtr) to vAngles(vCtr + 1); equal neighbours mean a zero value,
        ' and nothing is drawn for it.
        For vCtr = vAngles.GetLowerBound(0) To vAngles.GetUpperBound(0) - 1
            If vAngles(vCtr + 1) <> vAngles(vCtr) Then
                ' The mid-angle pushes each slice vShadow pixels outward, exploding it from the
                ' centre. In the example, a slice centred at 0 degrees moves its box from left 85
                ' to 95, while one centred at 90 degrees, which points down in GDI+, moves down
                ' only about 6 px.
                Dim vAngle As Integer = vAngles(vCtr) + (vAngles(vCtr + 1) - vAngles(vCtr)) / 2
                Dim vRadians As Double = vAngle / 57.29577951308232
                Dim vColorIndex As Short = vCounter Mod m_Colors.Length
                Dim vShade As Color = DarkShade(m_Colors(vColorIndex))
                Dim vEllipseLeft As Integer = Convert.ToInt32(vShadow * (Math.Cos(vRadians) * vScaleX)) + vShadow + vLeft
                Dim vEllipseTop As Integer = Convert.ToInt32(vShadow * (Math.Sin(vRadians) * vScaleY)) + vShadow + vTop
                ' The dark and light layers get identical slices; RedrawChart stacks the dark one
                ' underneath to form the pie's side.
                vGraphicsDark.FillPie(New SolidBrush(vShade), vEllipseLeft, vEllipseTop, vEllipseWidth, vEllipseHeight, vAngles(vCtr), vAngles(vCtr + 1) - vAngles(vCtr))
                vCounter += 1
                vGraphicsLight.FillPie(New SolidBrush(m_Colors(vColorIndex)), vEllipseLeft, vEllipseTop, vEllipseWidth, vEllipseHeight, vAngles(vCtr), vAngles(vCtr + 1) - vAngles(vCtr))
            End If
        Next
        ' Leader lines start 10 px beyond this radius and run 30 px further out. The radius uses
        ' the longer half-axis, for example 115 for a 230-wide ellipse.
        If vEllipseHeight > vEllipseWidth Then
            vPieRadius = Math.Round(vEllipseHeight / 2)
        Else
            vPieRadius = Math.Round(vEllipseWidth / 2)
        End If
        For vCtr = vAngles.GetLowerBound(0) To vAngles.GetUpperBound(0) - 1
            Dim vLabelpad As Integer = vPieRadius + 10
            Dim vLabelWidth As Double = 30
            Dim vLabelPieRadius = vLabelpad + vLabelWidth
            If vAngles(vCtr + 1) <> vAngles(vCtr) Then
                Dim vAngle As Integer = vAngles(vCtr) + (vAngles(vCtr + 1) - vAngles(vCtr)) / 2
                Dim vRadians As Double = vAngle / 57.29577951308232
                ' These points are measured from the unexploded ellipse's top-left corner; adding
                ' half the ellipse width and height below moves them to the centre.
                Dim vX As Integer = Convert.ToInt32(vLabelpad * (Math.Cos(vRadians) * vScaleX)) + vShadow + vLeft
                Dim vY As Integer = Convert.ToInt32(vLabelpad * (Math.Sin(vRadians) * vScaleY)) + vShadow + vTop

                Dim vX2 As Integer = Convert.ToInt32(vLabelPieRadius * (Math.Cos(vRadians) * vScaleX)) + vShadow + vLeft
                Dim vY2 As Integer = Convert.ToInt32(vLabelPieRadius * (Math.Sin(vRadians) * vScaleY)) + vShadow + vTop
                vX = vX + vEllipseWidth / 2
                vY = vY + vEllipseHeight / 2
                vX2 = vX2 + vEllipseWidth / 2
                vY2 = vY2 + vEllipseHeight / 2
                Dim xEnd As Integer = vX2
                Dim yEnd As Integer = vY2
                vGraphicsLabel.DrawLine(Pens.DarkGray, vX, vY, vX2, vY2)
                Dim vSlopeSign As Integer = 1
                Dim top As Integer
                Dim bottom As Integer
                ' vSlopeSign is +1 when the leader runs downward and -1 when it runs upward; it
                ' sets which way crowded labels are pushed.
                If yEnd > vY Then
                    vSlopeSign = 1
                    bottom = yEnd
                    top = vY
                Else
                    vSlopeSign = -1
                    bottom = vY
                    top = yEnd
                End If
                Dim hypotenuse As Short = 5
                Dim vLabelNudge As Short = 3
                ' Rows 120 and 200 give a ratio of 0.6, which times hypotenuse 5 makes a 3 px
                ' adjustment along the slope sign.
                Dim slope As Single = top / bottom
                Dim horizontalLineSize As Integer = 8
                Dim horizontalLineOffset As Integer = 20

                Dim horizontalLineAdjustment As Integer = Convert.ToInt32(slope * hypotenuse * vSlopeSign)
                ' 8 * 0.66 is 5.28, stored as 5. The text top lands at yEnd plus the adjustment
                ' again, minus 5, plus or minus the 3 px nudge.
                Dim YOffset As Integer = horizontalLineSize * 0.66
                vLabelNudge = vLabelNudge * vSlopeSign

                ' Moves the end point away from the previous label until they are more than 6 px
                ' apart vertically. vLastLabelY starts at 0, so the first label moves only if it
                ' is within 6 px of the top.
                While Math.Abs(yEnd - vLastLabelY) <= horizontalLineSize - 2
                    yEnd = yEnd + (1 * vSlopeSign)
                End While
                ' Holds the previous label's end point for the next slice.
                vLastLabelY = yEnd
                yEnd = yEnd + horizontalLineAdjustment
                ' The text starts 20 px left of the line's end point.
                Dim xStartLine As Integer = xEnd - horizontalLineOffset
                Dim yStartLine As Integer = yEnd + horizontalLineAdjustment - YOffset + vLabelNudge
                vGraphicsLabel.DrawLine(Pens.DarkGray, vX2, vY2, xEnd, yEnd)
                Dim textfont As New Font(FontFamily.GenericMonospace, 8, FontStyle.Regular, GraphicsUnit.Point)
                ' Values are bytes shown in megabytes with two decimals: 5242880 gives "5.00 MB"
                ' and 1572864000 gives "1,500.00 MB".
                vGraphicsLabel.DrawString(m_Names(vCtr).ToString & " [" & Format(((m_Values(vCtr) / 1024) / 1024), "##,###,##0.00") & " MB]", textfont, Brushes.Black, Convert.ToSingle(xStartLine), Convert.ToSingle(yStartLine))
                textfont.Dispose()

            End If
        Next

        ' Only the drawing surfaces are released; the three bitmaps stay in the fields for
        ' RedrawChart and later redraws.
        vGraphics.Dispose()
        vGraphicsDark.Dispose()
        vGraphicsLight.Dispose()
        vGraphicsLabel.Dispose()
        RedrawChart(PicBox)
    End Sub

    ''' <summary>
    ''' Returns the slice under (X, Y), or -1 if there is none, and redraws only when the result
    ''' differs from the previous call. The point must lie inside the client area, because GetPixel
    ''' throws for pixels outside the bitmap.
    ''' </summary>
    Public Function SelectSlice(ByVal X As Integer, ByVal Y As Integer, ByRef PicBox As PictureBox) As Integer
        Dim vSelectedSlice As Integer = SelectedSlice(X, Y, PicBox)
        If vSelectedSlice <> m_LastSliceSelected Then
            RedrawChart(PicBox)
            m_LastSliceSelected = vSelectedSlice
        End If
        Return vSelectedSlice
    End Function
    ''' <summary>
    ''' Paints slices black one at a time onto a blank bitmap using DrawChart's layout and checks
    ''' the pixel after each fill. The first slice that turns the pixel black wins, so where
    ''' exploded slices overlap, the lower index is returned.
    ''' </summary>
    Private Function SelectedSlice(ByVal X As Integer, ByVal Y As Integer, ByVal PicBox As PictureBox) As Integer
        Dim vAngles As Array = ConvertValuesToAngles(m_Values.ToArray)
        Dim vCtr As Integer

        Dim bmpTemp As Bitmap
        Dim vBoxGraphics As Graphics = PicBox.CreateGraphics
        bmpTemp = New Bitmap(PicBox.ClientSize.Width, PicBox.ClientSize.Height, vBoxGraphics)
        Dim vGraphics As Graphics = Graphics.FromImage(bmpTemp)

        ' These sizes repeat DrawChart's, so a change to one layout has to be made in both for
        ' clicks to match what is drawn.
        Dim vHeight As Integer = PicBox.Height
        Dim vWidth As Integer = PicBox.Width
        Dim vHeightFraction As Single = 0.6
        Dim vPieHeight As Integer = Convert.ToInt32(vHeight * vHeightFraction)
        Dim vWidthFraction As Single = 0.625
        Dim vPieWidth As Integer = Convert.ToInt32(vWidth * vWidthFraction)
        Dim vTop As Integer = Math.Round((vHeight - vPieHeight) / 2)
        Dim vLeft As Integer = Math.Round((vWidth - vPieWidth) / 2)
        Dim vShadow As Double = 10
        Dim vShadowPad As Integer = vShadow * 2
        Dim vCenterPad As Integer = 20
        Dim vEllipseHeight As Integer = vPieHeight - vShadowPad - vCenterPad
        Dim vEllipseWidth As Integer = vPieWidth - vShadowPad
        Dim vScaleX As Single = 1
        Dim vScaleY As Single = (vEllipseHeight / vEllipseWidth)

        If vEllipseHeight > vEllipseWidth Then
            vScaleX = vEllipseWidth / vEllipseHeight
            vScaleY = 1
        End If

        Dim vSliceIndex As Integer = -1
        For vCtr = vAngles.GetLowerBound(0) To vAngles.GetUpperBound(0) - 1
            If vAngles(vCtr + 1) <> vAngles(vCtr) Then
                Dim vAngle As Integer = vAngles(vCtr) + (vAngles(vCtr + 1) - vAngles(vCtr)) / 2
                Dim vRadians As Double = vAngle / 57.29577951308232
                Dim vX As Integer = Convert.ToInt32(vShadow * (Math.Cos(vRadians) * vScaleX)) + vShadow + vLeft
                Dim vY As Integer = Convert.ToInt32(vShadow * (Math.Sin(vRadians) * vScaleY)) + vShadow + vTop
                ' Only slice faces are tested; the dark side below and the labels are not drawn
                ' here, so clicks on them return -1.
                vGraphics.FillPie(New SolidBrush(Color.Black), vX, vY, vEllipseWidth, vEllipseHeight, vAngles(vCtr), vAngles(vCtr + 1) - vAngles(vCtr))
                Dim pc As Color = bmpTemp.GetPixel(X, Y)
                If pc.ToArgb = Color.Black.ToArgb Then
                    vSliceIndex = vCtr
                    Exit For
                End If

            End If
        Next
        vBoxGraphics.Dispose()
        vGraphics.Dispose()
        bmpTemp.Dispose()

        Return vSliceIndex
    End Function


    ''' <summary>
    ''' Composites the layers onto a fresh client-sized image. It needs DrawChart to have filled
    ''' m_BitmapDark and m_BitmapLabel first, since DrawImage rejects Nothing.
    ''' </summary>
    Sub RedrawChart(ByRef PicBox As PictureBox)
        Dim vOffset As Short = 10

        Dim vGraphics As Graphics = PicBox.CreateGraphics
        Dim bmp As New Bitmap(PicBox.ClientSize.Width, PicBox.ClientSize.Height, vGraphics)
        ' The previous image is disposed before it is replaced, so repeated redraws do not keep
        ' old bitmaps alive.
        If PicBox.Image IsNot Nothing Then PicBox.Image.Dispose()
        PicBox.Image = bmp
        vGraphics.Dispose()


        Dim vTempImage As Image = PicBox.Image.Clone
        vGraphics = Graphics.FromImage(vTempImage)
        Dim vCounter As Short
        ' Drawing the dark layer at offsets 10 down to 1 builds a 10 px side beneath the slices;
        ' the light layer at offset 0 then covers the top.
        For vCounter = vOffset To 1 Step -1
            vGraphics.DrawImage(m_BitmapDark, 0, 0 + vCounter)
        Next
        If Not m_BitmapLight Is Nothing Then
            vGraphics.DrawImage(m_BitmapLight, 0, 0)
        End If
        vGraphics.DrawImage(m_BitmapLabel, 0, 0)
        vGraphics.Dispose()
        ' The clone replaces the blank bitmap as the shown image, so the blank one can be disposed
        ' afterwards.
        PicBox.Image = vTempImage
        bmp.Dispose()

    End Sub
    ''' <summary>
    ''' Returns one more angle than there are values: a leading 0, then the running total in whole
    ''' degrees. Values 1, 1, 1 give 0, 120, 240, 360, and values 1, 2 give 0, 120, 360.
    ''' </summary>
    Private Function ConvertValuesToAngles(ByVal ValueList As Array) As Array
        Dim vSlices As New ArrayList
        vSlices.Add(0)
        Dim vTotal As Long
        Dim vValue As Object
        For Each vValue In ValueList
            vTotal += Convert.ToInt64(vValue.ToString)
        Next
        Dim vTotalAngle As Short
        For Each vValue In ValueList
            ' All values zero give no slices, as a zero total would divide to NaN.
            If vTotal > 0 Then vTotalAngle += Convert.ToInt64(vValue.ToString) / vTotal * 360
            vSlices.Add(vTotalAngle)
        Next
        Return vSlices.ToArray
    End Function
    ''' <summary>
    ''' Darkens each channel by 40, clamping at 0 and keeping alpha. Color.Blue (0, 0, 255) becomes
    ''' (0, 0, 215), and Color.Yellow (255, 255, 0) becomes (215, 215, 0).
    ''' </summary>
    Function DarkShade(ByVal Colr As Color) As Color
        Dim vColorShade As Short = -40
        Dim R As Integer = Colr.R + vColorShade
        Dim G As Integer = Colr.G + vColorShade
        Dim B As Integer = Colr.B + vColorShade
        If R > 255 Then R = 255
        If G > 255 Then G = 255
        If B > 255 Then B = 255

        If R < 0 Then R = 0
        If G < 0 Then G = 0
        If B < 0 Then B = 0

        Return Color.FromArgb(Colr.A, R, G, B)
    End Function

    ''' <summary>
    ''' Fills m_SortAngles fanning out from 270 in alternating order: 270, 271, 269, 272 and so on.
    ''' Past 180 the partner wraps with Mod 361, so 180 pairs with 0 and 91 with 89; at 90 the
    ''' partner equals 90, so 90 is added once.
    ''' </summary>
    Sub New()
        MyBase.New()
        m_SortAngles = New ArrayList()
        Dim vAngle As Short = 270

        Do
            m_SortAngles.Add(vAngle)
            Dim vNext As Integer = (270 + (270 - vAngle) + 1) Mod 361
            If vNext <> vAngle Then
                m_SortAngles.Add(vNext)
            End If
            vAngle -= 1
        Loop While vAngle >= 90

    End Sub
End Class
