' Stand-in for the maker's calculation programs CHKSEK.EXE, CALZYT.EXE, CALGKN.EXE, PRNZYT.EXE,
' PRNGKN.EXE and TRLPRN.EXE, which are not part of this source and cannot be had.
'
' THIS IS NO STRUCTURAL ENGINE. The numbers it writes are simple quantities worked from the
' design input (levels, surcharges, seismic coefficient, soil, candidate sections, piles) so that
' the program's own result window and print have the design's data to show. They are not a design
' calculation and must not be used as one.
'
' One program is copied under the six names; the name it runs under picks its step:
'   CHKSEK  checks that the calculation input is there and readable
'   CALZYT  front sheet pile wall, tie and wale: NEIRE.TRL and HIKAE.TRL
'   CALGKN  platform piles: KUIHAN.KEK
'   PRNZYT  print file PRNZYT.PDT (wall, tie, wale)
'   PRNGKN  print file PRNGKN.PDT (piles)
'   TRLPRN  print file TRLPRN.PDT (every section tried)
' It runs in the program folder (the current folder), reads CAL_INP.DAT (written by Put_Cal in
' the layout of FILE_IO_tn5.4.vb) and the section catalogues there, writes its files in the
' layouts FILE_I_Rst.vb reads, and exits 0; 1 when the input cannot be read.
Module Engine

    Private ReadOnly SJIS As Text.Encoding = Text.Encoding.GetEncoding("Shift-JIS")
    Private ReadOnly Inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture

    Function Main() As Integer
        Dim stepName As String = UCase(Path.GetFileNameWithoutExtension(Reflection.Assembly.GetEntryAssembly().Location))
        Dim d As Design
        Try
            d = New Design(File.ReadAllLines("CAL_INP.DAT", SJIS))
            d.Work()
        Catch ex As Exception
            Console.Error.WriteLine(stepName & ": CAL_INP.DAT: " & ex.Message)
            Return 1
        End Try
        Select Case stepName
            Case "CALZYT"
                Write_NEIRE(d)
                If d.SwHikae = 0 Then Write_HIKAE(d)
            Case "CALGKN"
                Write_KUIHAN(d)
            Case "PRNZYT"
                Write_PrnZyt(d)
            Case "PRNGKN"
                Write_PrnGkn(d)
            Case "TRLPRN"
                Write_TrlPrn(d)
        End Select
        Return 0
    End Function

    '------------------------------------------------------------------------------------------
    ' The design as CAL_INP.DAT gives it, and the quantities worked from it.
    '------------------------------------------------------------------------------------------
    Private Class Trial
        Public Name As String
        Public Z As Double          ' section modulus (cm3), or tie diameter (mm)
        Public A As Double          ' tie area (mm2)
        Public M(2) As Double       ' moment (kN·m) or tie force (kN)
        Public S(2) As Double       ' stress (N/mm2) or force (kN)
        Public Sa(2) As Double      ' allowable
        Public Ok As Boolean
    End Class

    Private Class Pile
        Public Kind As Integer      ' 0 pipe, 1 H-section, 2 given I
        Public D, T, B, Tw, Tf As Double
        Public Length, Beta, Grade, Count As Double
        Public A, I, Z As Double    ' mm2, mm4, mm3
        Public EmbL, EmbH, EmbHt As Double
        Public N(2), H(2), M(2), Sig(2), SigA(2) As Double
        Public Ra(2), Pa(2), Delta(2) As Double    ' kN, kN, cm
    End Class

    Private Class Design
        Private ReadOnly L() As String
        Private cur As Integer
        Public Gname As String
        Public Kijun, Ktcase, SwHikae, YitSw, TaiSw, TirddSw, KuiCal, HSw As Integer
        Public CCase(2) As Integer
        Public YtTnb, TnTnb, TnTei, TnHaba, KtLvl, HktzLen, Wg, Hwl, Lwl As Double
        Public Q(2), Kh(2), P(2), Tline(2) As Double
        Public Sig28, Snd, Ydist, Mrm, Teigen, Tdist, Tkaku, Kdist, Yng As Double
        Public WallSa(2), PileSaBase(2) As Double
        Public Gamma, Phi, Nval As Double
        Public NegFric As Integer
        Public Kntsw() As Double
        Public Height, Free As Double
        Public Walls As New List(Of Trial), Ties As New List(Of Trial), Wales As New List(Of Trial)
        Public Anchor As Trial
        Public Embed(3) As Double
        Public Piles As New List(Of Pile)

        Sub New(lines() As String)
            L = lines
            Gname = Trim(L(1))
            cur = 2
        End Sub

        ' The numbers before "$" on the next line, from the cursor on, whose label starts with key.
        Function Nums(key As String) As Double()
            For i As Integer = cur To L.Length - 1
                Dim k As Integer = L(i).IndexOf("$"c)
                If k >= 0 AndAlso L(i).Substring(k + 1).StartsWith(key) Then
                    cur = i + 1
                    Return Split_Nums(L(i).Substring(0, k))
                End If
            Next
            Throw New InvalidDataException("no line """ & key & """")
        End Function

        Function Num(key As String) As Double
            Return Nums(key)(0)
        End Function

        ' The next line, unlabelled (counts and index lists).
        Function NextNum() As Double
            cur += 1
            Return Split_Nums(L(cur - 1))(0)
        End Function

        ' A list of 1-based catalogue indexes: -1 for all, else a count and the indexes.
        Function Index_List() As List(Of Integer)
            Dim r As New List(Of Integer)
            Dim n As Integer = CInt(NextNum())
            If n < 0 Then Return Nothing
            For i As Integer = 1 To n
                r.Add(CInt(NextNum()))
            Next
            Return r
        End Function

        Sub Work()
            Dim i, k As Integer
            Kijun = CInt(Num("設計基準"))
            Ktcase = CInt(Num("結合計算設計方法"))
            For k = 0 To 2
                CCase(k) = CInt(Num("検討の有無"))
            Next
            YtTnb = Num("矢板の天端高")
            TnTnb = Num("棚天端高")
            TnTei = Num("棚底版高")
            TnHaba = Num("棚底版幅")
            KtLvl = Num("設計海底面高")
            HktzLen = Num("控え工天端からタイ材までの長さ")
            Wg = Num("水の単位体積重量")
            Dim w() As Double = Nums("H.W.L.水位")
            Hwl = w(0)
            Lwl = w(1)
            SwHikae = CInt(Nums("粘着力基準高およびタイ材・腹起こし材の有無")(1))
            For k = 0 To 2
                Q(k) = Num("上載荷重  ")
            Next
            Sig28 = Num("コンクリート基準強度")
            Num("設計震度計算SW")
            Snd = Num("設計震度")
            Ydist = Num("棚前面と矢板の距離")
            Mrm = Num("前面矢板根入れ長丸め単位")
            YitSw = CInt(Num("矢板の形式"))
            Num("U型矢板SW")
            Dim matSw As Integer = CInt(Num("許容応力度SW"))
            Dim sg() As Double = Nums("鋼材の許容応力度")
            Num("矢板　ヤング係数")
            Dim kyno As New List(Of Integer), ayno As New List(Of Integer)
            Dim n As Integer = CInt(Num("既存矢板データ数"))
            For i = 1 To n
                kyno.Add(CInt(NextNum()))
            Next
            n = CInt(Num("追加矢板データ数"))
            For i = 1 To n
                ayno.Add(CInt(NextNum()))
            Next
            Teigen = Num("矢板の低減率")
            n = CInt(Num("鋼管矢板データ数"))
            Dim pipes As New List(Of Trial)
            For i = 1 To n
                cur += 1
                Dim r() As Double = Split_Nums(L(cur - 1))
                pipes.Add(New Trial With {.Name = "鋼管矢板 φ" & Format(r(1), "0.0") & "×" & Format(r(2), "0.0"), .Z = r(5)})
            Next
            TaiSw = CInt(Num("タイ材種類"))
            TirddSw = CInt(Num("タイロッド種類"))
            Tdist = Num("タイ材取り付け間隔")
            Tkaku = Num("タイ材の傾斜角")
            Dim tieList(3) As List(Of Integer)
            For i = 0 To 3
                tieList(i) = Index_List()
            Next
            Num("耐用年数(タイ材)")
            Dim waleList As List(Of Integer) = Index_List()
            KuiCal = CInt(Num("計算SW"))
            Kdist = Num("杭の縦方向の間隔")
            Num("矢板の形式")
            Num("U型矢板SW")
            Num("許容応力度SW")
            Dim psg() As Double = Nums("鋼材の許容応力度")
            Yng = Num("鋼管杭　ヤング係数")
            Read_Piles()
            HSw = CInt(Num("水平支圧応力チェックSW"))
            For Each pl As Pile In Piles
                pl.EmbL = Num("埋め込み長")
                pl.EmbH = Num("埋め込み有効厚")
                pl.EmbHt = Num("引き抜き有効厚")
            Next
            n = CInt(Num("主働側土層数"))
            Gamma = 18
            Phi = 30
            For i = 1 To n
                Num("土層上限の標高")
                Dim g As Double = Num("単位体積重量(kN/m3)[湿潤]")
                Num("土性フラグ")
                Dim f As Double = Num("内部摩擦角")
                If i = 1 Then
                    If g > 0 Then Gamma = g
                    If f > 0 Then Phi = f
                End If
                ' 2 and 4 take negative skin friction; 3 is the bearing layer, the last one.
                Dim fsw As Double = Num("負の周面摩擦SW")
                If fsw = 2 OrElse fsw = 4 Then NegFric = 1
                Nval = Num("Ｎ値(回)")
            Next
            If Nval <= 0 Then Nval = 10
            Kntsw = Nums("杭頭部の結合計算")

            '--- loads per case: active earth pressure resultant on the wall per metre
            Height = Math.Max(YtTnb - KtLvl, 1.0)
            Free = Math.Max(TnTei - KtLvl, 0.5)
            Dim ka As Double = Math.Tan((45 - Phi / 2) * Math.PI / 180) ^ 2
            Dim kp As Double = Math.Tan((45 + Phi / 2) * Math.PI / 180) ^ 2
            Kh(1) = Snd
            For k = 0 To 2
                P(k) = (ka + Kh(k)) * (0.5 * Gamma * Height ^ 2 + Q(k) * Height)
                If k = 2 Then P(k) += 0.5 * Wg * (Hwl - Lwl) ^ 2
                Tline(k) = If(SwHikae = 0, 0.4 * P(k), 0)
                ' Allowable steel stress: the entered value, or by the grade's number (SY295 /
                ' SY390) when it is 0; increased by half for the seismic and tsunami cases.
                WallSa(k) = If(sg(Math.Min(k, sg.Length - 1)) > 0, sg(Math.Min(k, sg.Length - 1)), If(matSw = 2, 390, 295) * 0.6 * If(k = 0, 1, 1.5))
                PileSaBase(k) = If(psg(Math.Min(k, psg.Length - 1)) > 0, psg(Math.Min(k, psg.Length - 1)), 0)
            Next

            '--- front wall: candidates tried from the smallest section modulus up
            Dim cand As List(Of Trial) = If(YitSw = 4, pipes, Wall_Catalogue(kyno, ayno))
            Dim wm(2) As Double
            For k = 0 To 2
                wm(k) = P(k) * Height / If(SwHikae = 0, 8, 3)
            Next
            Walls = Try_Sections(cand, Function(t, c) wm(c), Function(t, c) wm(c) * 1000 / Reduced(t.Z), Function(t, c) WallSa(c),
                                 Function() New Trial With {.Name = Wall_Type(), .Z = Required(wm, WallSa) / Reduced(1)})
            Dim mx As Double = 0
            For k = 0 To 2
                If CCase(k) <> 0 Then
                    Embed(k) = Math.Sqrt(2 * wm(k) / (Gamma * kp))
                    mx = Math.Max(mx, Embed(k))
                End If
            Next
            If Mrm <= 0 Then Mrm = 0.5
            Embed(3) = Math.Ceiling(mx / Mrm) * Mrm

            '--- tie and wale, when the design has them
            If SwHikae = 0 Then
                Dim tf(2) As Double
                For k = 0 To 2
                    tf(k) = Tline(k) * Tdist / Math.Cos(Tkaku * Math.PI / 180)
                Next
                ' The tensile strength in the grade's name: SS400 gives 400, 高張力690 gives 690.
                Dim grade As Double = First_Num(Tie_Grade())
                Ties = Try_Sections(Tie_Catalogue(tieList),
                                    Function(t, c) tf(c),
                                    Function(t, c) If(TaiSw = 1, tf(c) * 1000 / t.A, tf(c)),
                                    Function(t, c) grade * 0.25 * If(c = 0, 1, 1.5) * If(TaiSw = 1, 1, t.A / 1000),
                                    Function() Required_Tie(tf, grade))
                Dim rm(2) As Double
                For k = 0 To 2
                    rm(k) = Tline(k) * Tdist ^ 2 / 10
                Next
                Wales = Try_Sections(Wale_Catalogue(waleList), Function(t, c) rm(c), Function(t, c) rm(c) * 1000 / t.Z,
                                     Function(t, c) WallSa(c), Function() New Trial With {.Name = "腹起こし材", .Z = Required(rm, WallSa)})
                ' The tie's anchorage in the platform: the tie force over the length from the
                ' anchorage top to the tie.
                If Piles.Count > 0 Then
                    Anchor = New Trial With {.Name = Pile_Name(Piles(0)), .Z = Piles(0).Z / 1000}
                    For k = 0 To 1
                        Anchor.M(k) = tf(k) * HktzLen
                        Anchor.S(k) = Anchor.M(k) * 1000 / Math.Max(Anchor.Z, 1)
                        Anchor.Sa(k) = Pile_Sa(Piles(0), k)
                    Next
                End If
            End If

            '--- platform piles: the deck and its surcharge shared by the pile rows; as horizontal
            ' load the tie force, or without ties the earth pressure on the deck's back, and the
            ' deck's inertia.
            Dim hd As Double = Math.Max(TnTnb - TnTei, 0.3)
            For Each pl As Pile In Piles
                For k = 0 To 2
                    Dim per As Double = Piles.Count * Math.Max(pl.Count, 1)
                    Dim v As Double = (24.0 * hd + Q(k)) * TnHaba * Kdist / per
                    Dim back As Double = If(SwHikae = 0, Tline(k), (ka + Kh(k)) * (0.5 * Gamma * hd ^ 2 + Q(k) * hd))
                    pl.H(k) = back * Kdist / per + Kh(k) * v
                    pl.N(k) = v + pl.H(k) * Math.Tan(pl.Beta * Math.PI / 180)
                    pl.M(k) = pl.H(k) * Free / 2
                    pl.Sig(k) = Math.Abs(pl.N(k)) * 1000 / pl.A + pl.M(k) * 1000000.0 / pl.Z
                    pl.SigA(k) = Pile_Sa(pl, k)
                    Dim ap As Double = Math.PI * (pl.D / 1000) ^ 2 / 4
                    Dim u As Double = Math.PI * pl.D / 1000
                    Dim le As Double = Math.Max(pl.Length - Free, 1)
                    pl.Ra(k) = 300 * Nval * ap / If(k = 0, 2.5, 1.5)
                    pl.Pa(k) = 2 * Nval * u * le / If(k = 0, 3, 2.5)
                    Dim e As Double = If(Yng > 0, Yng, 200) * 1000
                    pl.Delta(k) = pl.H(k) * 1000 * (Free * 1000) ^ 3 / (12 * e * pl.I) / 10   ' cm
                Next
            Next
        End Sub

        Sub Read_Piles()
            For kind As Integer = 0 To 2
                Dim n As Integer = CInt(Num(Choose(kind + 1, "鋼管杭数", "Ｈ形鋼数", "任意杭数")))
                For j As Integer = 1 To n
                    Dim pl As New Pile With {.Kind = kind}
                    pl.Length = Num("杭長")
                    Select Case kind
                        Case 0
                            pl.D = Num("杭径")
                            pl.T = Num("杭厚さ1")
                            Dim di As Double = pl.D - 2 * pl.T
                            pl.A = Math.PI / 4 * (pl.D ^ 2 - di ^ 2)
                            pl.I = Math.PI / 64 * (pl.D ^ 4 - di ^ 4)
                            pl.Z = 2 * pl.I / pl.D
                        Case 1
                            pl.D = Num("高さ")
                            pl.B = Num("幅")
                            pl.Tw = Num("ウエブ長さ")
                            pl.Tf = Num("フランジ長さ")
                            pl.A = 2 * pl.B * pl.Tf + (pl.D - 2 * pl.Tf) * pl.Tw
                            pl.I = (pl.B * pl.D ^ 3 - (pl.B - pl.Tw) * (pl.D - 2 * pl.Tf) ^ 3) / 12
                            pl.Z = 2 * pl.I / pl.D
                        Case 2
                            ' Only I is given: an equal solid square section stands for it.
                            pl.I = Num("断面二次モーメント") * 10000
                            pl.D = (12 * pl.I) ^ 0.25
                            pl.A = pl.D ^ 2
                            pl.Z = 2 * pl.I / pl.D
                    End Select
                    pl.Beta = Num("傾斜角")
                    If kind < 2 Then
                        pl.Count = Num("杭本数")
                        pl.Grade = If(Num("材質1") = 2, 490, 400)
                    Else
                        pl.Grade = 400
                    End If
                    Piles.Add(pl)
                Next
            Next
        End Sub

        Function Pile_Sa(pl As Pile, k As Integer) As Double
            If PileSaBase(k) > 0 Then Return PileSaBase(k)
            Return pl.Grade * 0.35 * If(k = 0, 1, 1.5)
        End Function

        Function Pile_Name(pl As Pile) As String
            If pl.Kind = 1 Then Return "H形鋼杭 " & Format(pl.D, "0") & "×" & Format(pl.B, "0")
            Return "鋼管杭 φ" & Format(pl.D, "0.0") & "×" & Format(pl.T, "0.0")
        End Function

        ' Corroded section modulus: the wall's reduction rate (%) when it is given.
        Function Reduced(z As Double) As Double
            If Teigen > 0 AndAlso Teigen < 100 Then Return z * Teigen / 100
            Return z
        End Function

        ' The section modulus (cm3) that just carries the largest moment of the cases run.
        Function Required(m() As Double, sa() As Double) As Double
            Dim r As Double = 0
            For k As Integer = 0 To 2
                If CCase(k) <> 0 Then r = Math.Max(r, m(k) * 1000 / sa(k))
            Next
            Return Math.Ceiling(r / 10) * 10
        End Function

        Function Required_Tie(tf() As Double, grade As Double) As Trial
            Dim a As Double = 0
            For k As Integer = 0 To 2
                If CCase(k) <> 0 Then a = Math.Max(a, tf(k) * 1000 / (grade * 0.25 * If(k = 0, 1, 1.5)))
            Next
            Dim d As Double = Math.Ceiling(Math.Sqrt(4 * a / Math.PI))
            Return New Trial With {.Name = Tie_Name(), .Z = d, .A = Math.PI * d ^ 2 / 4}
        End Function

        ' Tries the candidates from the smallest up and stops at the first that passes every
        ' case run; with no candidate, the one made by need() is tried.
        Function Try_Sections(cand As List(Of Trial), m As Func(Of Trial, Integer, Double), s As Func(Of Trial, Integer, Double),
                              sa As Func(Of Trial, Integer, Double), need As Func(Of Trial)) As List(Of Trial)
            If cand.Count = 0 Then cand.Add(need())
            Dim tried As New List(Of Trial)
            For Each t As Trial In cand.OrderBy(Function(c) If(c.A > 0, c.A, c.Z))
                t.Ok = True
                For k As Integer = 0 To 2
                    t.M(k) = m(t, k)
                    t.S(k) = s(t, k)
                    t.Sa(k) = sa(t, k)
                    If CCase(k) <> 0 AndAlso t.S(k) > t.Sa(k) Then t.Ok = False
                Next
                tried.Add(t)
                If t.Ok OrElse tried.Count = 30 Then Exit For
            Next
            Return tried
        End Function

        Function Wall_Type() As String
            Select Case YitSw
                Case 2 : Return "Z型矢板"
                Case 4 : Return "鋼管矢板"
                Case 10 : Return "ハット形矢板"
                Case Else : Return "U型矢板"
            End Select
        End Function

        ' A rod is named by its steel grade, another tie by its kind.
        Function Tie_Name() As String
            Select Case TaiSw
                Case 2 : Return "タイブル"
                Case 3 : Return "タイケーブル"
                Case 4 : Return "タイロープ"
                Case Else : Return Tie_Grade()
            End Select
        End Function

        Function Tie_Grade() As String
            Select Case TirddSw
                Case 2 : Return "SS490"
                Case 3 : Return "高張力490"
                Case 4 : Return "高張力590"
                Case 5 : Return "高張力690"
                Case 6 : Return "高張力740"
                Case Else : Return "SS400"
            End Select
        End Function

        ' Sheet piles chosen in the design, by their numbers in YAITA.D01-D07 and KOUYAITA.APD.
        ' With none chosen, every section of the wall's kind, by the kinds FILE_IO_Yaita.vb gives
        ' the files (YAITA.D03 Z, YAITA.D05 hat, the others U).
        Function Wall_Catalogue(kyno As List(Of Integer), ayno As List(Of Integer)) As List(Of Trial)
            Dim r As New List(Of Trial)
            Dim cat As New Dictionary(Of Integer, Trial)
            Dim kind() As Integer = If(YitSw = 2, {3}, If(YitSw = 10, {5}, {1, 2, 4, 6, 7}))
            For f As Integer = 1 To 7
                For Each rec As String In Lines("YAITA.D0" & f)
                    Dim sp() As String = rec.Split(","c)
                    If Left(rec, 1) <> "#" AndAlso sp.Length > 2 Then
                        Dim t As New Trial With {.Name = sp(1).Trim(""""c, " "c), .Z = Val(sp(2))}
                        cat(CInt(Val(sp(0)))) = t
                        If kyno.Count = 0 AndAlso ayno.Count = 0 AndAlso kind.Contains(f) Then r.Add(t)
                    End If
                Next
            Next
            For Each no As Integer In kyno
                If cat.ContainsKey(no) Then r.Add(cat(no))
            Next
            Dim ap() As String = Lines("KOUYAITA.APD")
            For i As Integer = If(ap.Length > 0 AndAlso Left(ap(0), 1) = "<", 2, 1) To ap.Length - 1
                Dim sp() As String = ap(i).Split(","c)
                If sp.Length > 3 AndAlso ayno.Contains(CInt(Val(sp(0)))) Then r.Add(New Trial With {.Name = sp(1).Trim(""""c, " "c), .Z = Val(sp(3))})
            Next
            Return r
        End Function

        ' Ties of the chosen kind: TIRDD.DAT (rods), TIBL.DAT, TIKBL.DAT, TIROP.DAT, read as
        ' FILE_I_Taizai.vb reads them; the diameter is the first number of the name. A rod is
        ' checked by stress, another tie by force against its area at the same allowable stress.
        Function Tie_Catalogue(lists() As List(Of Integer)) As List(Of Trial)
            Dim r As New List(Of Trial)
            If TaiSw < 1 OrElse TaiSw > 4 Then Return r
            Dim f() As String = Lines(Choose(TaiSw, "TIRDD.DAT", "TIBL.DAT", "TIKBL.DAT", "TIROP.DAT"))
            Dim head As Integer = If(TaiSw = 1 OrElse TaiSw = 3, 3, 1)
            If f.Length <= head Then Return r
            Dim cnt As Integer = CInt(Val(f(head)))
            Dim sel As List(Of Integer) = lists(TaiSw - 1)
            For j As Integer = 1 To cnt
                If head + 1 + j >= f.Length Then Exit For
                If sel IsNot Nothing AndAlso Not sel.Contains(j) Then Continue For
                Dim nm As String = If(TaiSw = 1, Trim(Mid(f(head + 1 + j), 14)), Trim(Left(f(head + 1 + j), 7)))
                Dim d As Double = First_Num(nm)
                If d > 0 Then r.Add(New Trial With {.Name = If(TaiSw = 1, Tie_Grade(), nm), .Z = d, .A = Math.PI * d ^ 2 / 4})
            Next
            Return r
        End Function

        ' Wales: HROKS.DAT rows (channels), then the added ones of HARAOKS.APD, numbered on.
        Function Wale_Catalogue(sel As List(Of Integer)) As List(Of Trial)
            Dim r As New List(Of Trial)
            Dim all As New List(Of Trial)
            Dim f() As String = Lines("HROKS.DAT")
            If f.Length > 1 Then
                For j As Integer = 1 To CInt(Val(f(1)))
                    If 2 + j >= f.Length Then Exit For
                    Dim s As String = f(2 + j)
                    all.Add(New Trial With {.Name = "[-" & Val(Mid(s, 5, 7)) & "×" & Val(Mid(s, 12, 7)) & "×" & Val(Mid(s, 19, 7)) & "×" & Val(Mid(s, 26, 7)), .Z = Val(Mid(s, 40, 7))})
                Next
            End If
            f = Lines("HARAOKS.APD")
            For j As Integer = 3 To f.Length - 1
                all.Add(New Trial With {.Name = Trim(Mid(f(j), 1, 32)), .Z = Val(Mid(f(j), 44, 11))})
            Next
            For j As Integer = 1 To all.Count
                If (sel Is Nothing OrElse sel.Contains(j)) AndAlso all(j - 1).Z > 0 Then r.Add(all(j - 1))
            Next
            Return r
        End Function
    End Class

    '------------------------------------------------------------------------------------------
    ' Result files, in the layouts FILE_I_Rst.vb reads.
    '------------------------------------------------------------------------------------------

    ' CSV numbers: the readers take them with Val, so the invariant form.
    Private Function V(x As Double) As String
        Return x.ToString("0.000", Inv)
    End Function

    ' Space separated numbers: the readers convert them as text, in the current culture.
    Private Function F(ParamArray x() As Double) As String
        Return String.Join(" ", x.Select(Function(a) Format(a, "0.000")))
    End Function

    Private Function Ratio(s As Double, sa As Double) As Double
        Return If(sa > 0, s / sa, 0)
    End Function

    ' With the design standard 3 the result window compares ratios against 1.
    Private Function Shown(d As Design, s As Double, sa As Double) As Double
        Return If(d.Kijun = 3, Ratio(s, sa), s)
    End Function

    Private Sub Write_NEIRE(d As Design)
        Using w As New StreamWriter("NEIRE.TRL", False, SJIS)
            w.WriteLine("TNYSW,0,0")
            w.WriteLine("TRLSW," & d.CCase(0) & "," & d.CCase(1) & "," & d.CCase(2))
            For Each t As Trial In d.Walls
                w.WriteLine("ZDNMN,1," & V(d.Reduced(t.Z)) & ",""" & t.Name & """")
                For k As Integer = 0 To 2
                    If d.CCase(k) <> 0 Then w.WriteLine("ZSGM" & (k + 1) & "," & V(t.M(k)) & "," & V(t.S(k)) & "," & V(t.Sa(k)) & "," & V(Ratio(t.S(k), t.Sa(k))))
                Next
            Next
            w.WriteLine("ZNEIR," & V(d.Embed(0)) & "," & V(d.Embed(1)) & "," & V(d.Embed(2)) & "," & V(d.Embed(3)))
        End Using
    End Sub

    Private Sub Write_HIKAE(d As Design)
        Using w As New StreamWriter("HIKAE.TRL", False, SJIS)
            w.WriteLine("TIZAI," & d.TaiSw & "," & d.TirddSw & ",""" & d.Tie_Name() & """")
            For Each t As Trial In d.Ties
                If d.TaiSw = 1 Then
                    w.WriteLine("T_ELM," & V(t.Z) & "," & V(t.A))
                Else
                    w.WriteLine("T_ELM,""" & t.Name & """")
                End If
                For k As Integer = 0 To 2
                    If d.CCase(k) <> 0 Then w.WriteLine("T_TA" & (k + 1) & "," & V(t.M(k)) & "," & V(t.S(k)) & "," & V(t.Sa(k)) & "," & V(t.Sa(k) * 1.5) & "," & V(t.Sa(k) * 1.5) & "," & V(Ratio(t.S(k), t.Sa(k))))
                Next
            Next
            w.WriteLine("T_LEN," & V(d.Ydist + d.TnHaba) & "," & V(d.Ydist) & "," & V(d.TnHaba))
            For Each t As Trial In d.Wales
                w.WriteLine("HROKS," & V(t.Z) & ",""" & t.Name & """")
                For k As Integer = 0 To 2
                    If d.CCase(k) <> 0 Then w.WriteLine("RSGM" & (k + 1) & "," & V(t.M(k)) & "," & V(t.S(k)) & "," & V(t.Sa(k)) & "," & V(Ratio(t.S(k), t.Sa(k))))
                Next
            Next
            If d.Anchor IsNot Nothing Then
                Dim a As Trial = d.Anchor
                w.WriteLine("HDNMN,1," & V(a.Z) & ",""" & a.Name & """")
                w.WriteLine("HSGM1," & V(a.M(0)) & "," & V(a.S(0)) & "," & V(a.Sa(0)))
                w.WriteLine("HSGM2," & V(a.M(1)) & "," & V(a.S(1)) & "," & V(a.Sa(1)))
                Dim le As Double = Math.Max(d.Piles(0).Length - d.Free, 0)
                w.WriteLine("HNEIR," & V(le) & "," & V(le) & "," & V(le))
            End If
        End Using
    End Sub

    Private Sub Write_KUIHAN(d As Design)
        Dim n As Integer = d.Piles.Count
        Dim k As Integer
        Using w As New StreamWriter("KUIHAN.KEK", False, SJIS)
            w.WriteLine("$ KOU_GYO_SW kui_sw kui_cnt ktcase mHenKjnSw")
            w.WriteLine(d.Kijun & " " & d.KuiCal & " " & n & " " & d.Ktcase & " " & If(d.KuiCal = 1, 0, 1) & " 0")
            w.WriteLine(If(d.Gname = "", "-", d.Gname))
            For Each pl As Pile In d.Piles
                w.WriteLine(F(pl.N(0), pl.N(1), pl.N(2)) & " " & pl.Kind & " " & F(pl.D, If(pl.Kind = 1, pl.B, pl.T), If(pl.Kind = 1, pl.Tw, 0), If(pl.Kind = 1, pl.Tf, 0)))
                Dim c(5), t(5) As Double
                For k = 0 To 2
                    Dim s As Double = Shown(d, pl.Sig(k), pl.SigA(k))
                    Dim sa As Double = If(d.Kijun = 3, 1, pl.SigA(k))
                    c(2 * k) = If(pl.N(k) > 0, s, 0)
                    c(2 * k + 1) = sa
                    t(2 * k) = If(pl.N(k) > 0, 0, s)
                    t(2 * k + 1) = sa
                Next
                w.WriteLine(F(c))
                w.WriteLine(F(t))
                w.WriteLine(F(pl.Delta(0) / 2, pl.Delta(1) / 2, pl.Delta(2) / 2, pl.Length - d.Free, pl.Length - d.Free, pl.Length - d.Free))
            Next
            Dim dl(2) As Double
            If n > 0 Then
                For k = 0 To 2
                    dl(k) = d.Piles(0).Delta(k)
                Next
            End If
            w.WriteLine(F(dl))
            For Each pl As Pile In d.Piles
                w.WriteLine(If(pl.N(0) > 0, 0, 1) & " " & If(pl.N(1) > 0, 0, 1) & " " & If(pl.N(2) > 0, 0, 1) & " " & d.NegFric)
                Dim r(5), pp(5), sj(2) As Double
                For k = 0 To 2
                    r(2 * k) = Math.Abs(pl.N(k))
                    r(2 * k + 1) = pl.Ra(k)
                    pp(2 * k) = Math.Abs(pl.N(k))
                    pp(2 * k + 1) = pl.Pa(k)
                    sj(k) = Ratio(Math.Abs(pl.N(k)), If(pl.N(k) > 0, pl.Ra(k), pl.Pa(k)))
                Next
                w.WriteLine(F(r))
                w.WriteLine(F(pp))
                w.WriteLine(F(sj))
            Next
            ' Negative skin friction: the permanent case's load against the bearing and the
            ' steel's capacity, each less a fifth of the bearing as the drag.
            For Each pl As Pile In d.Piles
                Dim rnf As Double = 0.2 * pl.Ra(0)
                Dim cap As Double = pl.SigA(0) * pl.A / 1000
                If d.Kijun = 3 Then
                    w.WriteLine(F(Ratio(Math.Abs(pl.N(0)) + rnf, pl.Ra(0) * 1.2), 1))
                    w.WriteLine(F(Ratio(Math.Abs(pl.N(0)) + rnf, cap), 1))
                Else
                    w.WriteLine(F(Math.Abs(pl.N(0)), pl.Ra(0) - rnf))
                    w.WriteLine(F(Math.Abs(pl.N(0)), cap - rnf))
                End If
            Next
            ' Pile head in the platform slab.
            Dim fc As Double = If(d.Sig28 > 0, d.Sig28, 24)
            Dim bear As Double = 0.3 * fc
            Dim shear As Double = fc / 27
            If d.Ktcase <> 1 Then w.WriteLine(String.Join(" ", d.Kntsw.Take(4).Select(Function(x) CInt(x).ToString())))
            For j As Integer = 0 To n - 1
                Dim pl As Pile = d.Piles(j)
                Dim ends As Integer = If(d.HSw = 1 AndAlso (j = 0 OrElse j = n - 1), 1, 0)
                Dim sw(5), a(5), b(5), c(5), e(5) As Double
                For k = 0 To 2
                    Dim push As Boolean = pl.N(k) > 0
                    Dim h As Double = Math.Max(If(push, pl.EmbH, pl.EmbHt), 0.1) * 1000
                    Dim le As Double = Math.Max(pl.EmbL, 0.1) * 1000
                    Dim tau As Double = Math.Abs(pl.N(k)) * 1000 / (Math.PI * (pl.D + h) * h)
                    sw(2 * k) = If(push, 1, 2)
                    sw(2 * k + 1) = ends
                    e(2 * k) = pl.H(k) * 1000 / (h * (2 * le + pl.D))
                    e(2 * k + 1) = shear * If(k = 0, 1, 1.5)
                    If d.Ktcase = 1 Then
                        a(2 * k) = Math.Abs(pl.N(k)) * 1000 / (Math.PI * pl.D ^ 2 / 4)
                        a(2 * k + 1) = bear * If(k = 0, 1, 1.5)
                        b(2 * k) = tau
                        b(2 * k + 1) = shear * If(k = 0, 1, 1.5)
                        c(2 * k) = pl.H(k) * 1000 / (pl.D * le)
                        c(2 * k + 1) = bear * If(k = 0, 1, 1.5)
                    Else
                        ' Limit states: shear against its limit, then axial force and moment as
                        ' ratios of the section's capacity (the shared limit is 1).
                        a(2 * k) = tau
                        a(2 * k + 1) = shear * 1.7
                        b(2 * k) = Math.Abs(pl.N(k)) / (pl.SigA(k) * 1.7 * pl.A / 1000)
                        b(2 * k + 1) = 1
                        c(2 * k) = pl.M(k) / (pl.SigA(k) * 1.7 * pl.Z / 1000000.0)
                        c(2 * k + 1) = 1
                    End If
                Next
                w.WriteLine(String.Join(" ", sw.Select(Function(x) CInt(x).ToString())))
                w.WriteLine(F(a))
                w.WriteLine(F(b))
                w.WriteLine(F(c))
                w.WriteLine(F(e))
            Next
        End Using
    End Sub

    '------------------------------------------------------------------------------------------
    ' Print files (*.PDT), plain text for the report viewer.
    '------------------------------------------------------------------------------------------
    Private Function Judge(ok As Boolean) As String
        Return If(ok, "OK", "NG")
    End Function

    Private Sub Head(w As StreamWriter, d As Design, title As String)
        w.WriteLine(title)
        w.WriteLine("工事名：" & d.Gname)
        w.WriteLine("（計算プログラムの代替：構造計算ではありません）")
        w.WriteLine()
    End Sub

    ' The cases as the result window names them.
    Private Function CaseName(d As Design, k As Integer) As String
        If d.Kijun = 3 Then Return Choose(k + 1, "永続状態", "L1地震動", "津波時")
        Return Choose(k + 1, "常時", "地震時", "津波時")
    End Function

    Private Sub Rows(w As StreamWriter, d As Design, t As Trial, unit As String)
        For k As Integer = 0 To 2
            If d.CCase(k) <> 0 Then w.WriteLine("  " & CaseName(d, k) & "  " & Format(t.S(k), "0.0") & " / " & Format(t.Sa(k), "0.0") & " " & unit & "  " & Judge(t.S(k) <= t.Sa(k)))
        Next
    End Sub

    Private Sub Write_PrnZyt(d As Design)
        Using w As New StreamWriter("PRNZYT.PDT", False, SJIS)
            Head(w, d, "前面矢板・タイ材・腹起こし材")
            Dim t As Trial = d.Walls.Last()
            w.WriteLine("前面矢板：" & t.Name & "  Z=" & Format(d.Reduced(t.Z), "0.0") & " cm3/m")
            Rows(w, d, t, "N/mm2")
            w.WriteLine("  根入れ長 " & Format(d.Embed(0), "0.000") & " m   施工根入れ長 " & Format(d.Embed(3), "0.000") & " m")
            If d.SwHikae = 0 Then
                t = d.Ties.Last()
                w.WriteLine("タイ材：" & t.Name & "  径 " & Format(t.Z, "0") & " mm")
                Rows(w, d, t, If(d.TaiSw = 1, "N/mm2", "kN"))
                t = d.Wales.Last()
                w.WriteLine("腹起こし材：" & t.Name)
                Rows(w, d, t, "N/mm2")
            Else
                w.WriteLine("タイ材・腹起こし材：なし")
            End If
        End Using
    End Sub

    Private Sub Write_PrnGkn(d As Design)
        Using w As New StreamWriter("PRNGKN.PDT", False, SJIS)
            Head(w, d, "棚杭")
            For j As Integer = 0 To d.Piles.Count - 1
                Dim pl As Pile = d.Piles(j)
                w.WriteLine("杭" & (j + 1) & "列目：" & d.Pile_Name(pl) & "  杭長 " & Format(pl.Length, "0.000") & " m")
                For k As Integer = 0 To 2
                    If d.CCase(k) <> 0 Then
                        w.WriteLine("  " & CaseName(d, k) & "  軸力 " & Format(pl.N(k), "0.0") & " kN  水平力 " & Format(pl.H(k), "0.0") & " kN  応力 " &
                                    Format(pl.Sig(k), "0.0") & " / " & Format(pl.SigA(k), "0.0") & " N/mm2  " & Judge(pl.Sig(k) <= pl.SigA(k)))
                    End If
                Next
            Next
        End Using
    End Sub

    Private Sub Write_TrlPrn(d As Design)
        Using w As New StreamWriter("TRLPRN.PDT", False, SJIS)
            Head(w, d, "断面の試算")
            For Each t As Trial In d.Walls
                w.WriteLine("前面矢板：" & t.Name & "  " & Judge(t.Ok))
            Next
            For Each t As Trial In d.Ties
                w.WriteLine("タイ材：" & t.Name & " φ" & Format(t.Z, "0") & "  " & Judge(t.Ok))
            Next
            For Each t As Trial In d.Wales
                w.WriteLine("腹起こし材：" & t.Name & "  " & Judge(t.Ok))
            Next
        End Using
    End Sub

    '------------------------------------------------------------------------------------------
    Private Function Lines(name As String) As String()
        If File.Exists(name) Then Return File.ReadAllLines(name, SJIS)
        Return New String() {}
    End Function

    Private Function Split_Nums(s As String) As Double()
        Return Text.RegularExpressions.Regex.Matches(s, "[-+]?\d+(\.\d+)?").Cast(Of Text.RegularExpressions.Match)().Select(Function(m) Val(m.Value)).ToArray()
    End Function

    Private Function First_Num(s As String) As Double
        Return Split_Nums(s).DefaultIfEmpty(0).First()
    End Function

End Module
