' Stand-in for VIEWAEC2007.EXE, the maker's report viewer, which is not part of this source.
' 帳票印刷 (frmMain.3.vb) starts it in the program folder with "/NotEdit /PDTOPEN" and waits for
' it. With /PDTOPEN it lists the print files (*.PDT) the calculation wrote there and shows the
' chosen one as text, read-only under /NotEdit. It prints nothing; closing the window ends it.
Module ReportViewer

    <STAThread>
    Sub Main(args() As String)
        Dim sjis As Text.Encoding = Text.Encoding.GetEncoding("Shift-JIS")
        Dim frm As New Form With {.Text = "帳票印刷", .Width = 900, .Height = 700}
        Dim txt As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .WordWrap = False,
                                     .ScrollBars = ScrollBars.Both, .ReadOnly = args.Contains("/NotEdit")}
        Dim lst As New ListBox With {.Dock = DockStyle.Left, .Width = 200}
        Dim btn As New Button With {.Dock = DockStyle.Bottom, .Text = "閉じる"}
        frm.Controls.Add(txt)
        frm.Controls.Add(lst)
        frm.Controls.Add(btn)
        AddHandler btn.Click, Sub() frm.Close()
        frm.ActiveControl = lst
        AddHandler lst.SelectedIndexChanged, Sub() txt.Text = File.ReadAllText(CStr(lst.SelectedItem), sjis)
        If args.Contains("/PDTOPEN") Then
            lst.Items.AddRange(Directory.GetFiles(".", "*.PDT").Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())
        End If
        If lst.Items.Count > 0 Then
            lst.SelectedIndex = 0
        Else
            txt.Text = "帳票がありません"
        End If
        Application.Run(frm)
    End Sub

End Module
