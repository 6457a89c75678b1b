''' <summary>
''' Computes the scale and origin for a layout drawing in the picture box so that every point in jzd
''' with a positive no, together with the levels in jk, fits the client area. The bounds are first
''' collected from those points and then widened by the levels. The scale is the inverse of the
''' larger units-per-pixel ratio of the two axes. Results go back through xgen, ygen and scl, and
''' min_x and max_y are also written to Tana_MLeft and Tana_MTop.
''' </summary>
Module Cal_Scl_Msk

    '------------------------------------------------------------------------------------------
    '    ｽｹｰﾙのｾｯﾄ（見取り図の表示範囲を決定）
    '------------------------------------------------------------------------------------------
    Public Sub Cal_Scale_Knt(ByVal pic As PictureBox, ByRef xgen As Double, ByRef ygen As Double,
                       ByRef scl As Double, ByRef jk As Kihon_Joken, ByRef jzd As Jyobu_Zahyo_Data)

        Dim max_x As Double
        Dim min_x As Double
        Dim max_y As Double
        Dim min_y As Double

        Dim maxs As Double
        Dim rwls As String
        Dim fm As String
        Dim xsw As Integer
        Dim px As Integer
        Dim mgnx As Double
        Dim mgyn As Double
        Dim scx As Double
        Dim scy As Double


        Dim a As Integer

        max_x = -9999999.9
        max_y = -9999999.9
        min_x = 9999999.9
        min_y = 9999999.9

        ' Entries whose no is zero or negative are skipped, so they never affect the bounds.
        For a = 0 To jzd.count - 1
            If (jzd.no(a) > 0) Then
                If (jzd.xx(a) > max_x) Then max_x = jzd.xx(a)
                If (jzd.xx(a) < min_x) Then min_x = jzd.xx(a)
                If (jzd.yy(a) > max_y) Then max_y = jzd.yy(a)
                If (jzd.yy(a) < min_y) Then min_y = jzd.yy(a)
            End If
        Next

        ' kagen can only lower min_y, while each level below can widen the bounds in either
        ' direction.
        If (min_y > jk.kagen) Then min_y = jk.kagen

        If (max_y < jk.rwl) Then max_y = jk.rwl     '0.0ｱｯﾌﾟ用
        If (min_y > jk.rwl) Then min_y = jk.rwl

        If (max_y < jk.rwl_fr) Then max_y = jk.rwl_fr     'RWL,Fr,Bk
        If (min_y > jk.rwl_fr) Then min_y = jk.rwl_fr
        If (max_y < jk.rwl_bk) Then max_y = jk.rwl_bk
        If (min_y > jk.rwl_bk) Then min_y = jk.rwl_bk

        If (max_y < jk.hwl) Then max_y = jk.hwl
        If (min_y > jk.hwl) Then min_y = jk.hwl

        If (max_y < jk.ti_tnb) Then max_y = jk.ti_tnb
        If (min_y > jk.ti_tnb) Then min_y = jk.ti_tnb

        ' For zero or positive values the label shows an explicit plus sign, and Format supplies
        ' the minus sign for negative values.
        fm = "+0.00"
        If (jk.rwl < 0) Then fm = "0.00"
        rwls = "R.W.L. " + Format(jk.rwl, fm)

        ' The label width from Char_lengthP, plus 9 on each side, is kept free of drawing on the x
        ' axis.
        xsw = 9 + StrTool.Char_lengthP(rwls, 18) + 9
        px = xsw   'pic.PixelｽｹｰﾙでのRWL文字列の長さ

        '---------------------------------------------------------------------
        mgnx = pic.ClientRectangle.Width
        mgyn = pic.ClientRectangle.Height

        'ｽｹｰﾙの決定
        scx = (max_x - min_x) / (mgnx - px - 20)
        scy = (max_y - min_y) / (mgyn - 20 - 70)


        maxs = scy
        ' Using the larger ratio for both axes keeps the aspect ratio and makes both spans fit.
        If (scx > scy) Then maxs = scx
        '跳ね上がった時の対応

        If (maxs < 0.00001) Then
            scl = 0
            xgen = 0
            ygen = 0
        Else

            scl = 1 / maxs

            xgen = min_x + jk.ydist
            ' The vertical centre is moved up by 50 pixels, converted to drawing units by dividing
            ' by scl.
            ygen = (min_y + max_y) / 2 + 50 / scl
        End If

        Tana_MLeft = min_x
        Tana_MTop = max_y

    End Sub


End Module
