' Gathers the form's individually designed controls into indexed arrays and prepares its grids and
' tabs. Set_Control_Kui fills arrays of text boxes, radio buttons, check boxes and panels,
' configures three grids and removes one tab page. SetTabData_Kui passes values held in
' include.WTN to the overload that takes them as arguments.
Partial Public Class FrmM_KuiSun
    Inherits System.Windows.Forms.Form

#Region "SUPERVISION - CRUD"
    Private Sub FrmM_KuiSun_Load(sender As Object, e As EventArgs)
    End Sub

    Public Sub Set_Control_Kui()

        ' Without Preserve, ReDim discards earlier contents; an upper bound of 2 gives three
        ' slots, indexes 0 to 2.
        ReDim Txt_gm05(2)

        Txt_gm05(0) = Txt_gm0500
        Txt_gm05(1) = Txt_gm0501
        Txt_gm05(2) = Txt_gm0502

        ' An upper bound of 58 gives 59 slots; index n holds the button whose name ends in n as
        ' two digits, so index 7 holds Rbt_gm0507.
        ReDim Rbt_gm05(58)
        Rbt_gm05(0) = Rbt_gm0500
        Rbt_gm05(1) = Rbt_gm0501
        Rbt_gm05(2) = Rbt_gm0502
        Rbt_gm05(3) = Rbt_gm0503

        Rbt_gm05(4) = Rbt_gm0504
        Rbt_gm05(5) = Rbt_gm0505
        Rbt_gm05(6) = Rbt_gm0506
        Rbt_gm05(7) = Rbt_gm0507
        Rbt_gm05(8) = Rbt_gm0508
        Rbt_gm05(9) = Rbt_gm0509
        Rbt_gm05(10) = Rbt_gm0510
        Rbt_gm05(11) = Rbt_gm0511
        Rbt_gm05(12) = Rbt_gm0512
        Rbt_gm05(13) = Rbt_gm0513
        Rbt_gm05(14) = Rbt_gm0514
        Rbt_gm05(15) = Rbt_gm0515
        Rbt_gm05(16) = Rbt_gm0516
        Rbt_gm05(17) = Rbt_gm0517
        Rbt_gm05(18) = Rbt_gm0518
        Rbt_gm05(19) = Rbt_gm0519
        Rbt_gm05(20) = Rbt_gm0520
        Rbt_gm05(21) = Rbt_gm0521
        Rbt_gm05(22) = Rbt_gm0522
        Rbt_gm05(23) = Rbt_gm0523
        Rbt_gm05(24) = Rbt_gm0524
        Rbt_gm05(25) = Rbt_gm0525
        Rbt_gm05(26) = Rbt_gm0526
        Rbt_gm05(27) = Rbt_gm0527
        Rbt_gm05(28) = Rbt_gm0528
        Rbt_gm05(29) = Rbt_gm0529
        Rbt_gm05(30) = Rbt_gm0530
        Rbt_gm05(31) = Rbt_gm0531
        Rbt_gm05(32) = Rbt_gm0532
        Rbt_gm05(33) = Rbt_gm0533
        Rbt_gm05(34) = Rbt_gm0534
        Rbt_gm05(35) = Rbt_gm0535
        Rbt_gm05(36) = Rbt_gm0536
        Rbt_gm05(37) = Rbt_gm0537
        Rbt_gm05(38) = Rbt_gm0538
        Rbt_gm05(39) = Rbt_gm0539
        Rbt_gm05(40) = Rbt_gm0540
        Rbt_gm05(41) = Rbt_gm0541
        Rbt_gm05(42) = Rbt_gm0542
        Rbt_gm05(43) = Rbt_gm0543
        Rbt_gm05(44) = Rbt_gm0544
        Rbt_gm05(45) = Rbt_gm0545
        Rbt_gm05(46) = Rbt_gm0546
        Rbt_gm05(47) = Rbt_gm0547
        Rbt_gm05(48) = Rbt_gm0548
        Rbt_gm05(49) = Rbt_gm0549
        Rbt_gm05(50) = Rbt_gm0550
        Rbt_gm05(51) = Rbt_gm0551
        Rbt_gm05(52) = Rbt_gm0552
        Rbt_gm05(53) = Rbt_gm0553
        Rbt_gm05(54) = Rbt_gm0554
        Rbt_gm05(55) = Rbt_gm0555
        Rbt_gm05(56) = Rbt_gm0556
        Rbt_gm05(57) = Rbt_gm0557
        Rbt_gm05(58) = Rbt_gm0558

        ReDim Chk_gm05(3)
        Chk_gm05(0) = Chk_gm0500
        Chk_gm05(1) = Chk_gm0501
        Chk_gm05(2) = Chk_gm0502
        Chk_gm05(3) = Chk_gm0503

        ReDim Pnl_kui05(3)
        Pnl_kui05(0) = Pnl_gm0500
        Pnl_kui05(1) = Pnl_gm0501
        Pnl_kui05(2) = Pnl_gm0502
        Pnl_kui05(3) = Pnl_gm0503

        ' Panel numbering continues from Pnl_kui05, so index 0 holds Pnl_gm0504 and the index is
        ' the panel number minus four.
        ReDim Pnl_ktou05(2)

        Pnl_ktou05(0) = Pnl_gm0504
        Pnl_ktou05(1) = Pnl_gm0505
        Pnl_ktou05(2) = Pnl_gm0506

        ' Each grid is passed to its own Set_Grid routine after the arrays are filled.
        Set_Grid_Kzi(GridofKuiShgn)
        Set_Grid_KuiSntn(GridofKuiSntn)
        Set_Grid_Kuito(GridofKuito)

        ' TabPage13 is taken out of Tab_C005's page collection, so it is not shown as a tab.
        Tab_C005.TabPages.Remove(TabPage13)
    End Sub

    ''' <summary>
    ''' Reads nine values from include.WTN and passes them in this order to the overload taking
    ''' arguments.
    ''' </summary>
    Public Sub SetTabData_Kui()
        SetTabData_Kui(include.WTN.kzh, include.WTN.kui, include.WTN.ky, include.WTN.sji, include.WTN.cl.yt,
                   include.WTN.ad, include.WTN.jk, include.WTN.tob, include.WTN.gjd)
    End Sub
#End Region

End Class
