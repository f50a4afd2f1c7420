' Builds the list of drawing objects for a construction view from the dimensions in
' synolorApp.Construction. Create checks the window size, picks the case from the Diagram setting,
' then has PaintMain fill the caller's list with outlines and dimension lines. PaintMain works out
' one scale from the window size, draws the side outline with its height and length dimensions at
' one paper anchor, and draws the rotated parts at a second anchor. One clsTrnKrd instance is
' reused, so its matrix is set again before each group of transforms.
Option Strict Off
Option Explicit On


Public Class clsGraphics
    Inherits clsGraphics_bas

    Private xstart As Single
    Private zstart As Single

    Private m_diagram As enumGraphics
    Public WriteOnly Property Diagram() As enumGraphics
        Set(value As enumGraphics)
            m_diagram = value
        End Set
    End Property

    Public Sub New()
        xstart = 10
    End Sub

    ''' <summary>
    ''' Returns at once when Valid rejects the window size, leaving drawObjects as it was. For
    ''' ePrinter only page 1 clears and repaints the list; any other page leaves the list unchanged.
    ''' Any other Diagram value also leaves the list unchanged.
    ''' </summary>
    Public Overrides Sub Create(xwindow As Integer, zwindow As Integer, drawObjects As List(Of clsDrawObject), Optional clipboard As Boolean = False)
        If Valid(xwindow, zwindow) = False Then Exit Sub

        ' Both handled cases set xstart again before PaintMain runs, so this value only remains
        ' when neither branch matches.
        xstart = xwindow * 0.03

        Select Case m_diagram
            Case enumGraphics.ePaintMain
                drawObjects.Clear()
                xstart = xwindow * 0.05
                zstart = zwindow * 0.45
                PaintMain(xwindow, zwindow, drawObjects)

            Case enumGraphics.ePrinter
                Select Case pageNumber


                    Case 1
                        drawObjects.Clear()
                        xstart = xwindow * 0.05
                        zstart = zwindow * 0.85
                        PaintMain(xwindow, zwindow, drawObjects)

                End Select
        End Select

    End Sub


    ''' <summary>
    ''' Adds objects to drawObjects and never clears it, so callers clear the list first to avoid
    ''' duplicates. Each object gets a paper anchor as a fraction of the window: 0.95/0.3 for the
    ''' side outline and its dimensions, 0.3/0.8 for the rotated parts.
    ''' </summary>
    Public Sub PaintMain(xwindow As Integer, zwindow As Integer, drawObjects As List(Of clsDrawObject))
        Dim pixelPerMM As Single
        Dim drawObject As clsDrawObject
        Dim xz(,) As Single : ReDim xz(1, 4)
        Dim xzRot(,) As Single : ReDim xzRot(1, 4)
        Dim trn As New clsTrnKrd
        Dim x, z As Single

        'Linjal Beregning för geometri som väger in mest
        Dim ppmm As Single = 0.35 * xwindow / synolorApp.Construction.L3.num
        Dim lp As Single = 0.35 * zwindow / synolorApp.Construction.FL.num
        Dim t1 As Single = synolorApp.Construction.T1.num
        Dim t2 As Single = synolorApp.Construction.T2.num
        Dim t3 As Single = synolorApp.Construction.T3.num
        Dim spara As String = ""

        ' The smaller factor wins so that L3 fits the width and FL fits the height. For example,
        ' xwindow 1000 with L3 2000 gives 0.175, and zwindow 800 with FL 1000 gives 0.28, so 0.175
        ' is used.
        If (ppmm > lp) Then
            pixelPerMM = lp
        Else : pixelPerMM = ppmm
        End If

        'Hörnpunkter kassun
        xz(0, 0) = 0 : xz(1, 0) = 0
        ' Five corners: the origin, (L2-L3, 0), then two points at x = -L3 at heights H1 and
        ' H1+H2, and finally (0, H1+H2+H3) at the top.
        xz(0, 1) = synolorApp.Construction.L2.num - synolorApp.Construction.L3.num : xz(1, 1) = 0

        xz(0, 2) = -synolorApp.Construction.L3.num : xz(1, 2) = synolorApp.Construction.H1.num
        xz(0, 3) = -synolorApp.Construction.L3.num : xz(1, 3) = synolorApp.Construction.H1.num + synolorApp.Construction.H2.num
        xz(0, 4) = 0 : xz(1, 4) = synolorApp.Construction.H1.num + synolorApp.Construction.H2.num + synolorApp.Construction.H3.num
        drawObject = New clsDrawObject
        drawObject.xstartpaper = 0.95 * xwindow
        drawObject.zstartpaper = 0.3 * zwindow
        drawObject.Geometri(1, pixelPerMM, xz, 5, False)
        drawObjects.Add(drawObject)
        drawObject = New clsDrawObject
        drawObject.xstartpaper = 0.95 * xwindow
        drawObject.zstartpaper = 0.3 * zwindow
        ' The dimension starts at the top left corner (-L3, total height), converted to pixels
        ' with the same scale as the outline.
        drawObject.xstartgeom = -synolorApp.Construction.L3.num * pixelPerMM
        drawObject.zstartgeom = (synolorApp.Construction.H1.num + synolorApp.Construction.H2.num + synolorApp.Construction.H3.num) * pixelPerMM
        drawObject.PixelPerPappersmm = xwindow / 250
        drawObject.MattLinjexy(pixelPerMM, synolorApp.Construction.L2.num, 0, 1, False)
        drawObjects.Add(drawObject)

        ' When Rak is False, the L3 length is split into an L2 part and an L3-L2 part. The full L3
        ' is also drawn, using 2 instead of 1 as the fourth argument.
        If synolorApp.Construction.Rak.Value = False Then
            drawObject = New clsDrawObject
            drawObject.xstartpaper = 0.95 * xwindow
            drawObject.zstartpaper = 0.3 * zwindow
            drawObject.xstartgeom = -(synolorApp.Construction.L3.num - synolorApp.Construction.L2.num) * pixelPerMM
            drawObject.zstartgeom = (synolorApp.Construction.H1.num + synolorApp.Construction.H2.num + synolorApp.Construction.H3.num) * pixelPerMM
            drawObject.PixelPerPappersmm = xwindow / 250
            drawObject.MattLinjexy(pixelPerMM, synolorApp.Construction.L3.num - synolorApp.Construction.L2.num, 0, 1, False)
            drawObjects.Add(drawObject)

            drawObject = New clsDrawObject
            drawObject.xstartpaper = 0.95 * xwindow
            drawObject.zstartpaper = 0.3 * zwindow
            drawObject.xstartgeom = -synolorApp.Construction.L3.num * pixelPerMM
            drawObject.zstartgeom = (synolorApp.Construction.H1.num + synolorApp.Construction.H2.num + synolorApp.Construction.H3.num) * pixelPerMM
            drawObject.PixelPerPappersmm = xwindow / 250
            drawObject.MattLinjexy(pixelPerMM, synolorApp.Construction.L3.num, 0, 2, False)
            drawObjects.Add(drawObject)

        End If


        'Virvel (xzRot)
        xzRot(0, 0) = 0 : xzRot(1, 0) = -t2 / 2
        ' The end at x = 0 is T2 thick and the end at x = -L3 is T1 thick, both centred on z = 0.
        xzRot(0, 1) = synolorApp.Construction.L2.num - synolorApp.Construction.L3.num : xzRot(1, 1) = -t1 / 2
        xzRot(0, 2) = -synolorApp.Construction.L3.num : xzRot(1, 2) = -t1 / 2
        xzRot(0, 3) = -synolorApp.Construction.L3.num : xzRot(1, 3) = t1 / 2
        xzRot(0, 4) = 0 : xzRot(1, 4) = t2 / 2

        ' V1 is scaled by 360/400 before it is passed; for example, V1 = 100 gives -90 here.
        trn.TrnMatGrad(-synolorApp.Construction.V1.num * 360 / 400)
        For i As Short = 0 To 4
            trn.fTrnKrdGL(xzRot(0, i), xzRot(1, i))
        Next i

        'Svepförband Svep (xz)
        xz(0, 0) = 0 : xz(1, 0) = 0
        ' A rectangle L3 wide and Sr deep below z = 0. It reuses the xz array; point 4 still holds
        ' the old top corner, but it is skipped because only four points are drawn.
        xz(0, 1) = -synolorApp.Construction.L3.num : xz(1, 1) = 0
        xz(0, 2) = -synolorApp.Construction.L3.num : xz(1, 2) = -synolorApp.Construction.Sr.num
        xz(0, 3) = 0 : xz(1, 3) = -synolorApp.Construction.Sr.num

        trn.TrnMatGrad(synolorApp.Construction.V2.num * 360 / 400)
        For i As Short = 0 To 3
            trn.fTrnKrdLG(xz(0, i), xz(1, i))
        Next i

        ' The outline corner (L2-L3, 0) is transformed with +V1, and the sand-filled rectangle is
        ' drawn from the resulting point.
        x = synolorApp.Construction.L2.num - synolorApp.Construction.L3.num : z = 0
        trn.TrnMatGrad(synolorApp.Construction.V1.num * 360 / 400)
        trn.fTrnKrdLG(x, z)
        drawObject = New clsDrawObject
        drawObject.xstartpaper = 0.3 * xwindow
        drawObject.zstartpaper = 0.8 * zwindow
        drawObject.xstartgeom = x * pixelPerMM
        drawObject.zstartgeom = z * pixelPerMM
        drawObject.FillColour = enumFarg.eSand
        drawObject.Geometri(1, pixelPerMM, xz, 4, False)
        drawObjects.Add(drawObject)

        If synolorApp.Construction.Rak.Value = False Then
            drawObject = New clsDrawObject
            drawObject.xstartpaper = 0.3 * xwindow
            drawObject.zstartpaper = 0.8 * zwindow
            drawObject.xstartgeom = x * pixelPerMM
            drawObject.PixelPerPappersmm = xwindow / 250
            ' The length is the x found above, measured from x*pixelPerMM. No z start is set on
            ' this object.
            drawObject.MattLinjexy(pixelPerMM, x, 0, 1, False)
            drawObjects.Add(drawObject)

        End If

        'Skär 2 och 3
        xz(0, 0) = synolorApp.Construction.L2.num : xz(1, 0) = -t3 / 2
        ' Skar is called with the rotated edge through xzRot points 3 and 4 and the horizontal
        ' line z = -t3/2 (through x = 0 and x = 1). The point it returns in x, z becomes the
        ' second corner. spara is passed in but is not read afterwards.
        trn.Skar(xzRot(0, 3), xzRot(1, 3), xzRot(0, 4), xzRot(1, 4), 0, -t3 / 2, 1, -t3 / 2, x, z, spara)
        xz(0, 1) = x : xz(1, 1) = z
        trn.Skar(xzRot(0, 3), xzRot(1, 3), xzRot(0, 4), xzRot(1, 4), 0, t3 / 2, 1, t3 / 2, x, z, spara)
        xz(0, 2) = x : xz(1, 2) = z
        ' The four corners run from (L2, -t3/2) through the two points from Skar to (L2, t3/2),
        ' giving a band t3 thick.
        xz(0, 3) = synolorApp.Construction.L2.num : xz(1, 3) = t3 / 2

        drawObject = New clsDrawObject
        drawObject.xstartpaper = 0.3 * xwindow
        drawObject.zstartpaper = 0.8 * zwindow
        drawObject.Geometri(1, pixelPerMM, xz, 4, False)
        drawObjects.Add(drawObject)

        'Rotationspunkt tapp
        drawObject = New clsDrawObject
        drawObject.xstartpaper = 0.3 * xwindow
        drawObject.zstartpaper = 0.8 * zwindow
        ' The five transformed xzRot points are drawn as one closed shape at the rotated-parts
        ' anchor.
        drawObject.Geometri(1, pixelPerMM, xzRot, 5, False)
        drawObjects.Add(drawObject)

        'rotationslinje
        If synolorApp.Construction.V1.num < 90 Then
            ' The result is the midpoint x of points 0 and 4 minus the midpoint x of points 2 and
            ' 3. Before rotation this is 0 - (-L3) = L3. The line is drawn leftward from -x.
            x = (xzRot(0, 0) + xzRot(0, 4)) / 2 - (xzRot(0, 2) + xzRot(0, 3)) / 2
            drawObject = New clsDrawObject
            drawObject.xstartpaper = 0.3 * xwindow
            drawObject.zstartpaper = 0.8 * zwindow
            drawObject.xstartgeom = -x * pixelPerMM
            drawObject.PixelPerPappersmm = xwindow / 250
            drawObject.MattLinjexy(pixelPerMM, x, 0, 2, False)
            drawObjects.Add(drawObject)

        End If

        'Höjd H1
        If synolorApp.Construction.H1.num > 0 Then
            drawObject = New clsDrawObject
            drawObject.xstartpaper = 0.95 * xwindow
            drawObject.zstartpaper = 0.3 * zwindow
            drawObject.xstartgeom = -synolorApp.Construction.L3.num * pixelPerMM
            drawObject.zstartgeom = 0
            drawObject.PixelPerPappersmm = xwindow / 250
            drawObject.MattLinjexy(pixelPerMM, 0, synolorApp.Construction.H1.num, -1, False)
            drawObjects.Add(drawObject)
        End If

        'Höjd H2
        If synolorApp.Construction.H2.num > 0 Then
            drawObject = New clsDrawObject
            drawObject.xstartpaper = 0.95 * xwindow
            drawObject.zstartpaper = 0.3 * zwindow
            drawObject.xstartgeom = -synolorApp.Construction.L3.num * pixelPerMM
            drawObject.zstartgeom = synolorApp.Construction.H1.num * pixelPerMM
            drawObject.PixelPerPappersmm = xwindow / 250
            drawObject.MattLinjexy(pixelPerMM, 0, synolorApp.Construction.H2.num, -1, False)
            drawObjects.Add(drawObject)
        End If

        'Höjd H3
        If synolorApp.Construction.H3.num > 0 Then
            drawObject = New clsDrawObject
            drawObject.xstartpaper = 0.95 * xwindow
            drawObject.zstartpaper = 0.3 * zwindow
            drawObject.xstartgeom = -synolorApp.Construction.L3.num * pixelPerMM
            drawObject.zstartgeom = (synolorApp.Construction.H1.num + synolorApp.Construction.H2.num) * pixelPerMM
            drawObject.PixelPerPappersmm = xwindow / 250
            drawObject.MattLinjexy(pixelPerMM, 0, synolorApp.Construction.H3.num, -1, False)
            drawObjects.Add(drawObject)
        End If

    End Sub

End Class
