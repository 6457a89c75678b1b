' Writes the program's working data held in WTN out to text files in Shift-JIS. SaveFile_TN5 hands
' the full set of WTN fields to SaveFile_TN5_ and reduces any failure to a return code.
' Save_BKS_File and Save_BKS_Data write only the partial-coefficient block WTN.BKS and let
' exceptions reach the caller. Save_BKS_Data emits a fixed sequence of lines, and any reader of
' the file has to follow its order and its count of values per row exactly. BKS_Init sets default
' on-switches in a BKS_Data, and Save_NDs_Data writes a nested NDs array as counted blocks of
' rows.
Option Strict Off
Option Explicit On

Imports System.Text
Imports System.IO

Partial Module FILE_IO_tn5

    ''' <summary>
    ''' Returns 0 when the writer is created and SaveFile_TN5_ finishes, and 1 on any exception; the
    ''' exception itself is dropped, so a caller learns only that the save failed, not why.
    ''' </summary>
    Public Function SaveFile_TN5(ByVal FileName As String)
        Try
            ' The False argument makes StreamWriter truncate an existing file rather than append
            ' to it, so after a failed save (return 1) the file may be empty or hold only the
            ' lines written before the exception.
            Using swt As New System.IO.StreamWriter(FileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' The fields are passed straight from WTN, so what is saved is whatever WTN holds
                ' at the moment of the call; Using flushes and closes the writer before the
                ' function returns, on the error path as well.
                SaveFile_TN5_(swt, WTN.jk, WTN.cl, WTN.eg, WTN.ad, WTN.SFE, WTN.zy, WTN.ny, WTN.zfs _
                              , WTN.zdb, WTN.zky, WTN.tai, WTN.Tzi, WTN.tfs, WTN.Hrs, WTN.rfs, WTN.kui _
                              , WTN.ky, WTN.KFS, WTN.kzh, WTN.tob, WTN.sji, WTN.sds, WTN.jds, WTN.tds, WTN.jzd, WTN.jld _
                              , WTN.jbd, WTN.jkd, WTN.gjd, WTN.NDs)
            End Using
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Any exception from opening the file or from Save_BKS_Data is passed on to the caller, so
    ''' the caller can tell whether the file was written.
    ''' </summary>
    Public Sub Save_BKS_File(ByVal fname As String)
        Try
            ' Same encoding and overwrite mode as SaveFile_TN5, but only WTN.BKS is written.
            Using swt As New System.IO.StreamWriter(fname, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                Save_BKS_Data(swt, WTN.BKS)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' BKS is ByRef but only read here. Each coefficient row is built by concatenating ValToStr
    ''' results with no delimiter, each call given width 11, then five spaces and a "$" label naming
    ''' the row. Output is always 36 lines: the "$部分係数" header, the d_Sh line, three rows
    ''' (resistance, load, adjustment) for each of YNF, YNT, YOF, YOT, TOK, HOS, KTD, TNT, KOK and
    ''' KFS, and four rows for KSR. A reader must consume the lines in this exact order.
    ''' </summary>
    Public Sub Save_BKS_Data(ByVal Sr As System.IO.StreamWriter, ByRef BKS As BKS_Data)

        Try
            Dim sbuf As String
            Dim i As Integer

            sbuf = "$部分係数"
            Sr.WriteLine(sbuf)

            '①部分係数　　　　
            sbuf = StrTool.ValToStr(BKS.d_Sh, "0", 11)
            ' d_Sh is formatted with "0" rather than "#0.00" and, unlike every row after it,
            ' carries no trailing label.
            Sr.WriteLine(sbuf)

            '②矢板壁根入れ(フリーアース) 抵抗項
            sbuf = ""
            ' YNF is the only group written with three values per row (indices 0 to 2), so its GR,
            ' gs and mG arrays need at least three elements.
            For i = 0 To 2
                sbuf = sbuf & StrTool.ValToStr(BKS.YNF.GR(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$矢板壁根入れ－フリーアースサポート法－抵抗項"
            Sr.WriteLine(sbuf)

            '矢板壁根入れ(フリーアース) 荷重項
            sbuf = ""
            For i = 0 To 2
                sbuf = sbuf & StrTool.ValToStr(BKS.YNF.gs(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$矢板壁根入れ－フリーアースサポート法－荷重項"
            Sr.WriteLine(sbuf)

            '矢板壁根入れ(フリーアース) 調整係数
            sbuf = ""
            For i = 0 To 2
                sbuf = sbuf & StrTool.ValToStr(BKS.YNF.mG(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$矢板壁根入れ－フリーアースサポート法－調整係数"
            Sr.WriteLine(sbuf)

            '5. 矢板壁根入れ(たわみ曲線) 抵抗項
            sbuf = ""
            ' From YNT onward every row loop runs 0 To 1, so each of these rows is two fields
            ' followed by its label, and each array needs at least two elements.
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.YNT.GR(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$矢板壁根入れ－たわみ曲線法－抵抗項"
            Sr.WriteLine(sbuf)

            '矢板壁根入れ(たわみ曲線) 荷重項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.YNT.gs(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$矢板壁根入れ－たわみ曲線法－荷重項"
            Sr.WriteLine(sbuf)

            '矢板壁根入れ(たわみ曲線) 調整係数
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.YNT.mG(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$矢板壁根入れ－たわみ曲線法－調整係数"
            Sr.WriteLine(sbuf)

            '7. 矢板壁応力(フリーアース) 抵抗項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.YOF.GR(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$矢板壁応力－フリーアースサポート法－抵抗項"
            Sr.WriteLine(sbuf)

            '矢板壁応力(フリーアース) 荷重項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.YOF.gs(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$矢板壁応力－フリーアースサポート法－荷重項"
            Sr.WriteLine(sbuf)

            '矢板壁応力(フリーアース) 調整係数
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.YOF.mG(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$矢板壁応力－フリーアースサポート法－調整係数"
            Sr.WriteLine(sbuf)

            '9. 矢板壁応力(たわみ曲線) 抵抗項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.YOT.GR(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$矢板壁応力－たわみ曲線法－抵抗項"
            Sr.WriteLine(sbuf)

            '矢板壁応力(たわみ曲線) 荷重項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.YOT.gs(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$矢板壁応力－たわみ曲線法－荷重項"
            Sr.WriteLine(sbuf)

            '矢板壁応力(たわみ曲線) 調整係数
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.YOT.mG(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$矢板壁応力－たわみ曲線法－調整係数"
            Sr.WriteLine(sbuf)

            '   (2005.11.01 追加)
            '11. タイ材 抵抗項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.TOK.GR(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$タイ材－抵抗項"
            Sr.WriteLine(sbuf)

            'タイ材 荷重項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.TOK.gs(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$タイ材－荷重項"
            Sr.WriteLine(sbuf)

            'タイ材 調整係数
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.TOK.mG(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$タイ材－調整係数"
            Sr.WriteLine(sbuf)


            '13. 腹起こし 抵抗項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.HOS.GR(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$腹起こし－抵抗項"
            Sr.WriteLine(sbuf)

            '腹起こし 荷重項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.HOS.gs(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$腹起こし－荷重項"
            Sr.WriteLine(sbuf)


            '腹起こし 調整係数
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.HOS.mG(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$腹起こし－調整係数"
            Sr.WriteLine(sbuf)


            '04/10/22 (既設部材用係数の追加)↑
            ' 15. 滑　動 抵抗項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.KTD.GR(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$滑動－抵抗項"
            Sr.WriteLine(sbuf)

            ' 滑　動 荷重項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.KTD.gs(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$滑動－荷重項"
            Sr.WriteLine(sbuf)

            ' 滑　動 調整係数
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.KTD.mG(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$滑動－調整係数"
            Sr.WriteLine(sbuf)

            ' 17. 転　倒 抵抗項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.TNT.GR(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$転倒－抵抗項"
            Sr.WriteLine(sbuf)

            ' 転　倒 荷重項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.TNT.gs(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$転倒－荷重項"
            Sr.WriteLine(sbuf)

            ' 転　倒 調整係数
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.TNT.mG(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$転倒－調整係数"
            Sr.WriteLine(sbuf)


            ' 19. 杭応力 抵抗項　'04/10/22 既設部材用の追加↓
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.KOK.GR(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$杭応力－抵抗項"
            Sr.WriteLine(sbuf)

            ' 杭応力 荷重項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.KOK.gs(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$杭応力－荷重項"
            Sr.WriteLine(sbuf)

            ' 杭応力 調整係数
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.KOK.mG(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$杭応力－調整係数"
            Sr.WriteLine(sbuf)

            ' 21. 杭支持力 抵抗項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.KSR.GR(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$杭支持力－抵抗項"
            Sr.WriteLine(sbuf)

            ' 杭支持力 荷重項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.KSR.gs(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$杭支持力－荷重項"
            Sr.WriteLine(sbuf)

            ' 杭支持力 調整係数
            sbuf = ""
            For i = 0 To 1
                ' KSR has no mG row: its adjustment data comes from mO and then mH on two lines
                ' that carry the same "$杭支持力－調整係数" label, so a reader can tell them apart only by
                ' position, mO first.
                sbuf = sbuf & StrTool.ValToStr(BKS.KSR.mO(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$杭支持力－調整係数"
            Sr.WriteLine(sbuf)

            ' 杭支持力 調整係数2
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.KSR.mH(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$杭支持力－調整係数"
            Sr.WriteLine(sbuf)

            ' 23. 負の周面摩擦 抵抗項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.KFS.GR(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$負の周面摩擦－抵抗項"
            Sr.WriteLine(sbuf)

            ' 負の周面摩擦 荷重項
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.KFS.gs(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$負の周面摩擦－荷重項"
            Sr.WriteLine(sbuf)

            ' 負の周面摩擦 調整係数
            sbuf = ""
            For i = 0 To 1
                sbuf = sbuf & StrTool.ValToStr(BKS.KFS.mG(i), "#0.00", 11)
            Next

            sbuf = sbuf & "     " & "$負の周面摩擦－調整係数"
            Sr.WriteLine(sbuf)


        Catch ex As Exception
            ' Errors go back to the caller. Save_BKS_File passes them on.
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' Only turns switches on: each listed SW entry is set to 1 and nothing is set to 0, so entries
    ''' not named here keep whatever value the structure already had. The coefficient arrays GR, gs
    ''' and mG are not touched, and none of the SW flags are written by Save_BKS_Data.
    ''' </summary>
    Public Sub BKS_Init(ByRef BKS As BKS_Data)

        '初期値
        BKS.YNF.SW(2) = 1  '根入れ,フリーアーススポート法
        BKS.YNT.SW(0) = 1    '根入れ,たわみ曲線法,許容地反力度
        BKS.YNT.SW(1) = 1    '根入れ,たわみ曲線法,許容鉛直支圧力度

        BKS.YOF.SW(1) = 1    '応力　フリーアースサポート法　許容曲げ引張応力度
        BKS.YOT.SW(0) = 1    '応力　たわみ曲線法　許容曲げ引張り応力度
        BKS.YOT.SW(1) = 1    '応力　たわみ曲線法　許容曲げ引張り応力度

        BKS.TOK.SW(1) = 1    'タイ材に関する安全率

        BKS.HOS.SW(0) = 1    '腹起し安全性の検討
        BKS.HOS.SW(1) = 1    '腹起し安全性の検討

        BKS.KTD.SW(1) = 1    '滑動に関する安全率

        BKS.TNT.SW(1) = 1    '転倒に関する安全率

        BKS.KOK.SW(0) = 1
        BKS.KOK.SW(1) = 1

        BKS.KSR.SW(0) = 1    '杭支持力に関する安全率
        BKS.KSR.SW(1) = 1

        BKS.KFS.SW(0) = 1
        BKS.KFS.SW(1) = 1

    End Sub

    ''' <summary>
    ''' Writes 12 blocks, one for each combination of i 0–1, j 0–1 and k 0–2, nested in that order
    ''' with k changing fastest. Each block is a header line holding NDsw and count, followed by
    ''' count lines of lvu, lvd, Psu and Psd at index m, each to three decimals. For example, a
    ''' count of 2 in one block and 0 in the other eleven gives 12 header lines plus 2 data lines,
    ''' 14 lines in all.
    ''' </summary>
    Private Sub Save_NDs_Data(ByVal Sr As System.IO.StreamWriter, ByRef NDs() As NinniDatsu)
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim stc As String

        ' NDs needs at least two elements, each NLt at least two and each Dkt at least three, or
        ' the indexing throws; any exception goes straight to the caller since there is no Try
        ' here.
        For i = 0 To 1
            For j = 0 To 1
                For k = 0 To 2
                    ' count is written ahead of the rows it describes, so a reader knows how many
                    ' data lines follow before reading them; both integers use format "#0".
                    stc = StrTool.ValToStr(NDs(i).NLt(j).Dkt(k).NDsw, "#0", 11) & StrTool.ValToStr(NDs(i).NLt(j).Dkt(k).count, "#0", 11)
                    Sr.WriteLine(stc)
                    Dim m As Integer
                    ' A count of 0 or less makes this loop run zero times, leaving only the header
                    ' line; count must not exceed the length of lvu, lvd, Psu or Psd.
                    For m = 0 To NDs(i).NLt(j).Dkt(k).count - 1
                        stc = StrTool.ValToStr(NDs(i).NLt(j).Dkt(k).lvu(m), "#0.000", 11) _
                           & StrTool.ValToStr(NDs(i).NLt(j).Dkt(k).lvd(m), "#0.000", 11) _
                           & StrTool.ValToStr(NDs(i).NLt(j).Dkt(k).Psu(m), "#0.000", 11) _
                           & StrTool.ValToStr(NDs(i).NLt(j).Dkt(k).Psd(m), "#0.000", 11)
                        Sr.WriteLine(stc)
                    Next
                Next
            Next
        Next
    End Sub

End Module
