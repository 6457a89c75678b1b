''' <summary>
''' Fits drawing data into a PictureBox. Cal_Scale_Jyobu takes a bounding box over the counted
''' points and the WTN.jk extents, returns its centre and a pixels-per-unit scale, and records the
''' box in the module fields. Cal_Big_Scale and Cal_Small_Scale zoom in or out on a mouse-dragged
''' rectangle by updating pd.kx, pd.ky and pd.scl. Both map a screen point to the model as kx + (mx
''' - Gx)/scl and ky - (my - Gy)/scl, so screen y is flipped.
''' </summary>
Module Cal_Scl_Jyobu
    ''' <summary>
    ''' These hold the bounds from the latest Cal_Scale_Jyobu call, including any merged WTN.jk
    ''' extents.
    ''' </summary>
    Public jx_max As Double
    Public jy_max As Double
    Public jx_min As Double
    Public jy_min As Double

    Public Sub Cal_Scale_Jyobu(ByVal pic As PictureBox, ByVal no() As Integer, ByVal xx() As Double, ByVal yy() As Double, ByVal count As Integer, ByRef xgen As Double, ByRef ygen As Double, ByRef scl As Double)
        Dim i As Integer
        Dim xmax As Double = -9999999.9
        Dim xmin As Double
        Dim ymax As Double = -9999999.9
        xmin = 9999999.9
        Dim ymin As Double = 9999999.9
        Dim sclX As Double, sclY As Double, sclW As Double
        Dim wFlag As Integer = 0

        ' Only entries with no(i) > 0 count toward the box, and wFlag records that at least one
        ' did.
        For i = 0 To count - 1
            If no(i) > 0 Then
                wFlag = 1
                If xx(i) > xmax Then xmax = xx(i)
                If xx(i) < xmin Then xmin = xx(i)
                If yy(i) > ymax Then ymax = yy(i)
                If yy(i) < ymin Then ymin = yy(i)
            End If
        Next

        ' WTN.jk extents are merged only when tn_tnb and ti_tnb both differ from tn_tei and
        ' tn_haba is nonzero.
        If WTN.jk.tn_tnb <> WTN.jk.tn_tei And WTN.jk.ti_tnb <> WTN.jk.tn_tei And WTN.jk.tn_haba <> 0 Then
            If WTN.jk.ti_tnb > ymax Then ymax = WTN.jk.ti_tnb
            If WTN.jk.ti_tnb < ymin Then ymin = WTN.jk.ti_tnb
            If WTN.jk.tn_tnb > ymax Then ymax = WTN.jk.tn_tnb
            If WTN.jk.tn_tnb < ymin Then ymin = WTN.jk.tn_tnb
            If WTN.jk.tn_tei > ymax Then ymax = WTN.jk.tn_tei
            If WTN.jk.tn_tei < ymin Then ymin = WTN.jk.tn_tei
            ' With no counted points, the x range runs from 0 to tn_haba. Otherwise xmax is
            ' widened so that the range is at least tn_haba wide.
            If wFlag = 0 Then
                If WTN.jk.tn_haba > xmax Then xmax = WTN.jk.tn_haba
                xmin = 0
            ElseIf WTN.jk.tn_haba + xmin > xmax Then
                xmax = WTN.jk.tn_haba + xmin
            End If
        End If

        ' Each axis reserves a margin in proportion to the client size (50 of every 761 pixels
        ' wide, 100 of every 488 high). The larger units-per-pixel ratio wins so both axes fit;
        ' for example, width 761 with an x range of 711 gives sclX = 1.
        sclX = (xmax - xmin) / (pic.ClientRectangle.Width - 50.0 * pic.ClientRectangle.Width / 761)
        sclY = (ymax - ymin) / (pic.ClientRectangle.Height - 100.0 * pic.ClientRectangle.Height / 488)
        sclW = sclY
        If sclX > sclY Then sclW = sclX

        ' A box under 0.0001 on both axes gets scale 1 instead of dividing by a near-zero ratio.
        If Math.Abs(xmax - xmin) < 0.0001 And Math.Abs(ymax - ymin) < 0.0001 Then
            scl = 1
        Else
            scl = 1 / sclW
        End If

        xgen = (xmin + xmax) * 0.5
        ygen = (ymin + ymax) * 0.5

        jx_max = xmax
        jx_min = xmin
        jy_max = ymax
        jy_min = ymin
    End Sub

    Public Sub Cal_Big_Scale(ByVal pic As PictureBox, ByVal mx1 As Single, ByVal my1 As Single, ByVal mx2 As Single, ByVal my2 As Single)
        ' Drags shorter than 10 pixels on either axis are ignored, as is a zero scale, which the
        ' conversion below would divide by.
        If Math.Abs(mx1 - mx2) < 10 Then Exit Sub
        If Math.Abs(my1 - my2) < 10 Then Exit Sub
        If pd.scl = 0 Then Exit Sub

        ' The drag corners are converted to model coordinates with the current view, subtracting
        ' on y because screen y grows downward.
        Dim x1 As Single = pd.kx + (mx1 - pd.Gx) / pd.scl
        Dim y1 As Single = pd.ky - (my1 - pd.Gy) / pd.scl
        Dim x2 As Single = pd.kx + (mx2 - pd.Gx) / pd.scl
        Dim y2 As Single = pd.ky - (my2 - pd.Gy) / pd.scl

        ' Rectangles smaller than 0.3 model units on a side are also rejected.
        If Math.Abs(x1 - x2) < 0.3 Then Exit Sub
        If Math.Abs(y1 - y2) < 0.3 Then Exit Sub

        pd.kx = (x1 + x2) * 0.5
        pd.ky = (y1 + y2) * 0.5

        ' The smaller ratio is applied so the whole rectangle stays visible. For example, a
        ' 200x100 drag in an 800x600 client gives rx=4 and ry=6, so scl is multiplied by 4.
        Dim rx As Double = pic.ClientRectangle.Width / Math.Abs(mx1 - mx2)
        Dim ry As Double = pic.ClientRectangle.Height / Math.Abs(my1 - my2)
        If rx < ry Then
            pd.scl = pd.scl * rx
        Else
            pd.scl = pd.scl * ry
        End If
    End Sub

    Public Sub Cal_Small_Scale(ByVal pic As PictureBox, ByVal mx1 As Single, ByVal my1 As Single, ByVal mx2 As Single, ByVal my2 As Single)
        If pd.scl = 0 Then Exit Sub

        Dim x1 As Single = pd.kx + (mx1 - pd.Gx) / pd.scl
        Dim y1 As Single = pd.ky - (my1 - pd.Gy) / pd.scl
        Dim x2 As Single = pd.kx + (mx2 - pd.Gx) / pd.scl
        Dim y2 As Single = pd.ky - (my2 - pd.Gy) / pd.scl

        ' To zoom out, the rate is the drag size as a fraction of the client, again taking the
        ' smaller axis; a 400x300 drag in 800x600 gives 0.5, which halves scl.
        Dim rx As Double = Math.Abs(mx1 - mx2) / pic.ClientRectangle.Width
        Dim ry As Double = Math.Abs(my1 - my2) / pic.ClientRectangle.Height
        Dim rate As Double
        If rx < ry Then
            rate = rx
        Else
            rate = ry
        End If

        ' Rates under 0.01 are ignored.
        If rate < 0.01 Then Exit Sub

        pd.scl = pd.scl * rate
        ' The centre moves away from the rectangle midpoint by the offset divided by rate; for
        ' example kx=10, a midpoint at 12 and rate 0.5 give kx=6.
        pd.kx = pd.kx - ((x1 + x2) * 0.5 - pd.kx) / rate
        pd.ky = pd.ky - ((y1 + y2) * 0.5 - pd.ky) / rate
    End Sub
End Module
