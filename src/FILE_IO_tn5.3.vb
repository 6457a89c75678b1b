' Loads Shift-JIS, fixed-width text files into the shared WTN data, where each value sits in an
' 11-character column and is parsed with Val, so a blank or short field becomes 0. OpenFile_TN5
' checks that the file exists, opens a reader and passes it with many WTN fields to OpenFile_TN5_.
' It returns -1 for a missing file, 1 when reading throws and 0 on success. Open_BKS_File fills
' WTN.BKS through Open_BKS_Data and lets errors reach its caller. Open_NDs_Data reads nested
' blocks whose line counts come from the file itself, so lines must be read strictly in order.
Partial Module FILE_IO_tn5
    Public Function OpenFile_TN5(FileName As String) As Object
        ' Ver_Sw is set before the existence check, so it is already 10 even when -1 is returned.
        Ver_Sw = 10
        If System.IO.File.Exists(FileName) = False Then '企画書を開く
            AS_MSG_BOX.AS_MSG(FileName + "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー", Nothing)
            Return -1
        End If

        Try
            Using sr As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' The Using block disposes the reader even if OpenFile_TN5_ throws; the exception
                ' is then swallowed and reported only as the return value 1.
                OpenFile_TN5_(sr, WTN.jk, WTN.cl, WTN.eg, WTN.ad, WTN.SFE, WTN.zy, WTN.ny, WTN.zfs, WTN.zdb, WTN.zky, WTN.tai, WTN.Tzi, WTN.tfs, WTN.Hrs, WTN.rfs, WTN.kui, WTN.ky, WTN.KFS, WTN.kkd, WTN.hkd, WTN.nkd, WTN.kzh, WTN.tob, WTN.sji, WTN.sds, WTN.jds, WTN.tds, WTN.jzd, WTN.jld, WTN.jbd, WTN.jkd, WTN.gjd, WTN.NDs)
            End Using

        Catch ee As Exception
            Return 1
        End Try

        Return 0

    End Function
    Public Sub Open_BKS_File(FileName As String)
        ' Exceptions are passed on to the caller, and a partly filled WTN.BKS remains.
        Try
            Using sr As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                Open_BKS_Data(sr, WTN.BKS)
            End Using

        Catch ee As Exception
            Throw
        End Try


    End Sub
    Public Sub Open_BKS_Data(ByVal Sr As System.IO.StreamReader, ByRef BKS As BKS_Data)
        Dim buf As String
        Try
            ' The first line is read and discarded; d_Sh comes from the first column of the second
            ' line.
            buf = Sr.ReadLine
            buf = Sr.ReadLine
            BKS.d_Sh = Val(Mid(buf, 1, 11))

            ' Column i starts at 1 + i*11, so the three YNF values come from character positions
            ' 1, 12 and 23; every later group reads only two columns, positions 1 and 12.
            buf = Sr.ReadLine
            For i = 0 To 2
                BKS.YNF.GR(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 2
                BKS.YNF.gs(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 2
                BKS.YNF.mG(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.YNT.GR(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.YNT.gs(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.YNT.mG(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i


            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.YOF.GR(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.YOF.gs(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.YOF.mG(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.YOT.GR(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.YOT.gs(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.YOT.mG(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.TOK.GR(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.TOK.gs(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.TOK.mG(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.HOS.GR(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.HOS.gs(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.HOS.mG(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.KTD.GR(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.KTD.gs(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.KTD.mG(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.TNT.GR(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.TNT.gs(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.TNT.mG(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.KOK.GR(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.KOK.gs(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.KOK.mG(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.KSR.GR(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.KSR.gs(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            ' KSR differs from the other groups: it has four lines, with mO and mH in place of a
            ' single mG line, so the KFS lines start one line later than the pattern would
            ' suggest.
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.KSR.mO(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.KSR.mH(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.KFS.GR(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.KFS.gs(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i
            buf = Sr.ReadLine
            For i = 0 To 1
                BKS.KFS.mG(i) = Val(Mid(buf, 1 + i * 11, 11))
            Next i

        Catch ee As Exception
            ' Values assigned before the failure stay in BKS, because the record is filled field
            ' by field as lines are read.
            Throw ee
            '開けなかった時の処理
        End Try
    End Sub
    ''' <summary>
    ''' Reads a 2 by 2 by 3 nest of blocks in i, j, k order, so the file must list its blocks in
    ''' exactly that order.
    ''' </summary>
    Private Sub Open_NDs_Data(ByVal Sr As System.IO.StreamReader, ByRef NDs() As NinniDatsu)
        Dim buf As String
        Dim idx As Integer
        Dim i, j, k As Integer
        For i = 0 To 1
            ' Init(2) is called on each NDs entry before its NLt and Dkt members are written.
            NDs(i).Init(2)
            For j = 0 To 1
                For k = 0 To 2
                    buf = Sr.ReadLine
                    ' A block header holds the switch value in columns 1 to 11 and the detail-line
                    ' count in columns 12 to 22.
                    NDs(i).NLt(j).Dkt(k).NDsw = Val(Mid(buf, 1, 11))
                    NDs(i).NLt(j).Dkt(k).count = Val(Mid(buf, 12, 11))
                    ' A count of 0 or less reads no detail lines, so the next header is read from
                    ' the following line.
                    For m = 0 To NDs(i).NLt(j).Dkt(k).count - 1
                        ' idx starts at -10 so the first +11 gives 1; the four fields then start
                        ' at positions 1, 12, 23 and 34.
                        idx = -10
                        buf = Sr.ReadLine
                        idx = idx + 11
                        NDs(i).NLt(j).Dkt(k).lvu(m) = Val(Mid(buf, idx, 11))
                        idx = idx + 11
                        NDs(i).NLt(j).Dkt(k).lvd(m) = Val(Mid(buf, idx, 11))
                        idx = idx + 11
                        NDs(i).NLt(j).Dkt(k).Psu(m) = Val(Mid(buf, idx, 11))
                        idx = idx + 11
                        NDs(i).NLt(j).Dkt(k).Psd(m) = Val(Mid(buf, idx, 11))
                    Next
                Next
            Next
        Next

    End Sub

End Module
