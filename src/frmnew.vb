''' <summary>
''' Builds a list of bolt coordinates and then, from base-plate dimensions, material strengths, two
''' moments and a shear, estimates the axial force the plate and bolts can carry, shown in lblPc for
''' compression or lblPt for tension. lstX and lstY are parallel lists kept at the same index, with
''' lstY following lstX's selection, and nB tracks their length. btnEdit copies the selected row
''' into the text boxes and sets Edit, so the next btnAdd overwrites that row instead of appending.
''' btnCalculate reads the bolt lists into arrays and then sweeps trial neutral-line positions in
''' five geometric cases. For each case it averages the positions and axial forces that balance both
''' moments, then chooses which result to show.
''' </summary>
Public Class frmnew
    ' The bolt count, equal to the item count of lstX and lstY.
    Private nB As Integer
    ' True while the row taken by btnEdit waits for btnAdd to overwrite it.
    Private Edit As Boolean

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Dim a As Integer
            ' The sum is never used; it exists so that any text box that does not convert to
            ' Double throws and reaches the Catch, which shows a message and leaves the lists
            ' unchanged.
            a = CDbl(txtDb.Text) + CDbl(txtX.Text) + CDbl(txtY.Text)
            If Edit = False Then
                ' New rows are stored as the Double's string form, so btnCalculate can read them
                ' back as numbers.
                lstX.Items.Add(CDbl(txtX.Text).ToString)
                lstY.Items.Add(CDbl(txtY.Text).ToString)
                nB = nB + 1
            Else
                ' In edit mode the selected row is overwritten with the text as typed. lstY uses
                ' its own SelectedIndex, which lstX_SelectedIndexChanged keeps equal to lstX's.
                lstX.Items(lstX.SelectedIndex) = txtX.Text
                lstY.Items(lstY.SelectedIndex) = txtY.Text
                Edit = False
                ' Delete was turned off by btnEdit while the overwrite was pending, so it is
                ' turned back on here.
                btnDel.Enabled = True
            End If
            ' Clearing the boxes and focusing X readies the form for the next bolt. The diameter
            ' box is left as it is, since one diameter serves every bolt.
            txtX.Text = ""
            txtY.Text = ""
            txtX.Focus()
        Catch ex As Exception
            MsgBox("طول، عرض و قطر بولت را درست وارد کنید")
            Exit Sub
        End Try

    End Sub

    Private Sub frmnew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnDel.Enabled = False
        btnEdit.Enabled = False
        ' With lstY disabled, a row can only be chosen through lstX, which drives lstY's
        ' selection.
        lstY.Enabled = False
    End Sub

    Private Sub lstX_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstX.SelectedIndexChanged
        lstY.SelectedIndex = lstX.SelectedIndex
        ' Delete stays off while an edit is pending, so the row waiting to be overwritten cannot
        ' be removed.
        btnDel.Enabled = Not Edit
        btnEdit.Enabled = True
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If MsgBox("آیا از حذف مطمئن هستید؟", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            ' lstY is removed first, while lstX.SelectedIndex still names the chosen row, because
            ' removing the lstX item can change that index.
            lstY.Items.RemoveAt(lstX.SelectedIndex)
            lstX.Items.RemoveAt(lstX.SelectedIndex)
            ' After removal no row is selected, so Delete and Edit are turned off until lstX is
            ' clicked again.
            btnDel.Enabled = False
            btnEdit.Enabled = False
            ' nB is decremented only on OK, so it keeps matching the list length.
            nB = nB - 1
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        txtX.Text = lstX.SelectedItem.ToString
        txtY.Text = lstY.SelectedItem.ToString
        ' Edit stays True until btnAdd writes the row back, and Delete stays off meanwhile.
        Edit = True
        btnDel.Enabled = False
    End Sub

    ''' <summary>
    ''' Five trial families follow: a general line across the plate, a line crossing the full
    ''' height, a line crossing the full width, a line cutting off a corner triangle, and bolts
    ''' alone. Each family keeps only the trials where both moment residuals fall within tolerance.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Dim db, PlateWidth, PlateHeight, Fu, Fc, area, Mx, My, V, AllowableBearing, MAX, BoltArea, sb2, sbT, tempdim, Ec, ModularRatio, Rbar, P, yrr, i As Double
        Dim xbar, ybar, Pb, MSbc, P1, M1c, M2c, a As Double
        Dim TBCM, TLCM, TRCM, TACM, TBCT, TBCC, TLCT, TLCC, TRCT, TRCC, TACT, TACC As Double
        Dim s1, s2, s3, s4, Nc1, Nc2, Mxc1, Mxc2, Myc1, Myc2, Ntot As Double
        Dim sL, NL, MxL, MyL, sR, NR, MxR, MyR, NA, MxA, MyA As Double
        Dim M1p, Mx2, M1r, M2r, M3r As Double
        Dim Cnt, Cnt2, Cnt3, Cnt4, Cnt5 As Double
        Dim SumO1, SumO2, SumO3, SumO4, SumO5, SumI1, SumI2, SumI3, SumI4, SumI5, SumP1, SumP2, SumP3, SumP4, SumP5 As Double
        Dim AvgO1, AvgO2, AvgO3, AvgO4, AvgO5, AvgI1, AvgI2, AvgI3, AvgI4, AvgI5, AvgP1, AvgP2, AvgP3, AvgP4, AvgP5 As Double
        ' sc through sc5 hold "C" when concrete bearing governs and "S" when bolt capacity
        ' governs.
        Dim sc, sc1, sc2, sc3, sc4, sc5 As String
        ' The arrays run from 0 to nB but are filled from index 1, so bolt 1 sits at index 1 and
        ' serves as the reference bolt in every case.
        Dim BX(nB), By(nB) As Double
        lblPc.Text = ""
        lblPt.Text = ""
        Cnt = 0
        Try
            ' The sum is discarded. It only forces each plate and load field through CDbl, so bad
            ' input ends the method with a message before any arithmetic.
            tempdim = CDbl(txtHeight.Text) + CDbl(txtWidth.Text) + CDbl(txtFu.Text) + CDbl(txtFc.Text) + CDbl(txtArea.Text) + CDbl(txtMx.Text) + _
                CDbl(txtMy.Text) + CDbl(txtV.Text)
        Catch ex As Exception
            MsgBox("ابعاد و مشخصات کف ستون و بارهای وارده را درست وارد کنید")
            Exit Sub
        End Try
        PlateWidth = txtWidth.Text
        PlateHeight = txtHeight.Text
        Fc = txtFc.Text
        Fu = txtFu.Text
        ' Moments are multiplied by 100000 and shear by 1000 before being combined with the plate
        ' dimensions and stresses.
        Mx = txtMx.Text * 100000
        My = txtMy.Text * 100000
        V = txtV.Text * 1000
        Try
            db = txtDb.Text
        Catch ex As Exception
            MsgBox("قطر بولت را درست وارد کنید")
            Exit Sub
        End Try
        ' At least one bolt is needed because sb2 divides by nB and every case scales bolt forces
        ' from bolt 1.
        If nB = 0 Then
            MsgBox("حداقل یک بولت ثبت کنید")
            Exit Sub
        End If
        ' ModularRatio is the truncated ratio of steel's modulus 210000 to concrete's modulus Ec, and
        ' turns concrete stress into bolt stress in Pb. Fc=250 gives Ec=25000 and ModularRatio=8.
        Ec = 5000 * (Fc / 10) ^ 0.5
        ModularRatio = Int(210000 / Ec)
        area = txtArea.Text
        ' Allowable bearing is 0.3·√(area/plate area)·Fc, truncated, but only while that factor is
        ' below 0.6; otherwise it is 0.6·Fc. With area equal to the plate area and Fc=250 this
        ' gives Int(75)=75. With area four times the plate area the factor is 0.6, so 150.
        If 0.3 * (area / (PlateWidth * PlateHeight)) ^ 0.5 < 0.6 Then
            AllowableBearing = Int(0.3 * (area / (PlateWidth * PlateHeight)) ^ 0.5 * Fc)
        Else
            AllowableBearing = 0.6 * Fc
        End If
        ' MAX, the larger moment's size, scales the equilibrium tolerance: MAX/10 in cases 1-4 and
        ' MAX/15 for bolts alone.
        If Math.Abs(Mx) > Math.Abs(My) Then
            MAX = Math.Abs(Mx)
        Else
            MAX = Math.Abs(My)
        End If
        ' Circle area of one bolt from diameter db. For db=2 this is π, about 3.14.
        BoltArea = (db ^ 2 / 4) * Math.PI
        ' Shear is spread evenly over all bolts to give the mean shear stress per bolt.
        sb2 = V / (nB * BoltArea)
        ' Allowable bolt tension drops by 1.4 times the shear stress and is capped at 0.33·Fu.
        ' With Fu=4000 and no shear, 1720 is capped to 1320. With sb2=300 it is 1720−420=1300,
        ' which is kept.
        sbT = 0.43 * Fu - 1.4 * sb2
        If sbT > 0.33 * Fu Then
            sbT = 0.33 * Fu
        End If
        ' List items are strings, and they convert to Double on assignment into BX and By.
        For i = 1 To (nB)
            BX(i) = lstX.Items(i - 1)
            By(i) = lstY.Items(i - 1)
        Next
        ' Zero moments become 0.1 so neither is ever zero. Mx divides in Rbar and yrr below.
        If Mx = 0 Then
            Mx = 0.1
        End If
        If My = 0 Then
            My = 0.1
        End If
        ' Excess shear only raises a warning. The calculation still goes on.
        If sb2 > 0.17 * Fu Then
            MsgBox("برش موجود از ظرفیت برشی بولت ها بیشتر است")
        End If
        sc = ""
        ' P is the plate area times what is left of AllowableBearing after subtracting both
        ' bending stresses 6M/(b·h²). If yrr, offset by Rbar·PlateWidth/2, lies beyond half the
        ' height, P is reported as the compressive capacity and sc is set to "C".
        Rbar = (PlateHeight / PlateWidth) ^ 2 * (My / Mx)
        P = PlateWidth * PlateHeight * (AllowableBearing - 6 * Math.Abs(Mx) / (PlateWidth * (PlateHeight ^ 2)) - 6 * Math.Abs(My) / (PlateHeight * (PlateWidth ^ 2)))
        yrr = P * PlateHeight ^ 2 / (12 * Mx)
        If (yrr - (Rbar * PlateWidth / 2)) > PlateHeight / 2 Then
            lblPc.Text = CInt(P)
            sc = "C"
        End If
        ' Case 1 tries about 100 by 100 (x, y) pairs, stepping by one hundredth of each plate
        ' size. Each pair defines one trial neutral line and is checked for balance.
        For y As Double = 1 To (PlateWidth - 1) Step (PlateWidth / 100)
            For x As Double = 1 To (PlateHeight - 1) Step (PlateHeight / 100)
                TBCT = 0
                TBCC = 0
                Mxc1 = 0
                Mxc2 = 0
                Myc1 = 0
                Myc2 = 0
                Ntot = 0
                ybar = Math.Abs(y * x - y * PlateHeight - x * PlateWidth)
                ' xbar/ybar is the ratio that carries the peak concrete stress TBCM over to bolt 1
                ' in Pb.
                xbar = Math.Abs(y * By(1) - x * BX(1) - (y * PlateHeight + PlateWidth * x) / 2 + y * x)
                TBCM = AllowableBearing
                ' The bolt 1 force follows from the concrete stress through ModularRatio. If it
                ' exceeds bolt capacity and bolt 1 passes the side test, the bolt governs and the
                ' concrete peak is scaled down to match.
                Pb = ModularRatio * BoltArea * TBCM * (xbar / ybar)
                If ((x / y) * BX(1) - x + (PlateWidth * x + y * PlateHeight) / (2 * y)) < By(1) And Pb > BoltArea * sbT Then
                    Pb = sbT * BoltArea
                    TBCM = (ybar / xbar) * Pb / (ModularRatio * BoltArea)
                End If
                ' The bolt totals are reset for each trial line, so only this line's tension-side
                ' bolts are counted.
                MSbc = 0
                P1 = 0
                M1c = 0
                M2c = 0
                For n As Integer = 1 To (nB)
                    ' A bolt counts when it does not lie beyond the trial line. Its force is Pb
                    ' times its distance to the line over bolt 1's distance a, so a bolt twice as
                    ' far as bolt 1 carries 2·Pb. Forces enter P1 as negatives, and their moments
                    ' about the two axes go into M1c and M2c.
                    If Not (BX(n) > y / x * By(n) + y - (PlateWidth * x + y * PlateHeight) / (2 * x)) Then
                        a = y * By(1) / x + y - (PlateWidth * x + y * PlateHeight) / (2 * x) - BX(1)
                        ' When a is zero, bolt 1 lies on the line and no ratio can be formed. The
                        ' jump to the label skips this bolt and continues with the next one.
                        If Not a = 0 Then
                            MSbc = Pb * (y * By(n) / x + y - (PlateWidth * x + y * PlateHeight) / (2 * x) - BX(n)) / a
                        Else
                            GoTo 5
                        End If
                        P1 = P1 - MSbc
                        M1c = M1c - MSbc * By(n)
                        M2c = M2c - MSbc * BX(n)
                    End If
5:
                Next n
                ' s1 to s4 are concrete stresses at points on the plate edges, each a linear share
                ' of the peak TBCM. Nc1 and Nc2 are the two parts of the compressed block's
                ' resultant, and Mxc and Myc are their moments.
                s1 = TBCM * y * (PlateHeight - x) / (y * PlateHeight - y * x + x * PlateWidth)
                s2 = TBCM * x * (PlateWidth - y) / (PlateWidth * x + y * PlateHeight - y * x)
                s3 = s1 + (TBCM - s1) * y / PlateWidth
                s4 = TBCM - (TBCM - s2) * (PlateHeight - x) / PlateHeight
                Nc1 = 0.5 * (((2 * y - PlateWidth) ^ 3 + PlateWidth ^ 3) * (s3 - s1) * x / (24 * y ^ 2) + ((2 * y - PlateWidth) ^ 2 - PlateWidth ^ 2) * (x * (s1 + PlateWidth * (s3 - s1) / (2 * y)) + (s3 - s1) * ((2 * y * PlateHeight + x * PlateWidth) / (2 * y) - x)) / (8 * y) + (2 * y - PlateWidth + PlateWidth) * (s1 + PlateWidth * (s3 - s1) / (2 * y)) * ((2 * y * PlateHeight + x * PlateWidth) / (2 * y) - x) / 2)
                Nc2 = PlateHeight / 2 * ((PlateWidth ^ 2 - (2 * y - PlateWidth) ^ 2) * (TBCM - s3 + s2) / (8 * (PlateWidth - y)) + (PlateWidth - (2 * y - PlateWidth)) * (s3 + (PlateWidth / 2 - y) * (TBCM - s3 + s2) / (PlateWidth - y)) / 2)
                Mxc1 = PlateWidth / 2 * (((PlateHeight - 2 * x) ^ 2 - PlateHeight ^ 2) * (TBCM - (PlateHeight / 2 * (TBCM - s4) - s1 * (PlateHeight / 2 - x)) / (PlateHeight - x)) - ((PlateHeight - 2 * x) ^ 3 + PlateHeight ^ 3) * ((s1 + TBCM - s4) / (PlateHeight - x)) / 24)
                Mxc2 = 0.5 / x ^ 2 * ((PlateHeight ^ 4 - (PlateHeight - 2 * x) ^ 4) * y * (s4 - s2) / 64 - (PlateHeight ^ 3 - (PlateHeight - 2 * x) ^ 3) * (y * (x * s4 - (s4 - s2) * (x - PlateHeight / 2)) + (s4 - s2) * (2 * x * PlateWidth + y * PlateHeight - 2 * y * x) / 2) / 24 + (PlateHeight ^ 2 - (PlateHeight - 2 * x) ^ 2) * (x * s4 - (s4 - s2) * (x - PlateHeight / 2)) * (2 * x * PlateWidth + y * PlateHeight - 2 * y * x) / 16)
                Myc1 = 0.5 * (((2 * y - PlateWidth) ^ 4 - PlateWidth ^ 4) * (s3 - s1) * x / (64 * y ^ 2) + ((2 * y - PlateWidth) ^ 3 + PlateWidth ^ 3) * (x / y * (s1 + PlateWidth * (s3 - s1) / (2 * y)) + (s3 - s1) * ((2 * y * PlateHeight + x * PlateWidth) / (2 * y) - x) / y) / 24 + ((2 * y - PlateWidth) ^ 2 - PlateWidth ^ 2) * (s1 + PlateWidth * (s3 - s1) / (2 * y)) * ((2 * y * PlateHeight + x * PlateWidth) / (2 * y) - x) / 8)
                Myc2 = PlateHeight / 2 * ((PlateWidth ^ 3 - (2 * y - PlateWidth) ^ 3) * (TBCM - s3 + s2) / (24 * (PlateWidth - y)) + (PlateWidth ^ 2 - (2 * y - PlateWidth) ^ 2) * (s3 + (PlateWidth / 2 - y) * (TBCM - s3 + s2) / (PlateWidth - y)) / 8)
                ' The net axial force is the concrete resultant plus the bolt total, which is
                ' negative.
                Ntot = Nc1 + Nc2 + P1
                ' These are the moment residuals about each axis. The trial balances when both are
                ' near zero.
                TBCT = Mx + (Mxc1 + Mxc2 + M1c)
                TBCC = My - (Myc1 + Myc2 + M2c)
                ' Trials count as balanced when both residuals are below MAX/10. For MAX=1,000,000
                ' each residual must be under 100,000.
                If Math.Abs(TBCT) < MAX / 10 And Math.Abs(TBCC) < MAX / 10 Then
                    Cnt = Cnt + 1
                    SumO1 = SumO1 + y
                    SumI1 = SumI1 + x
                    SumP1 = SumP1 + Ntot
                    ' The label reflects the last accepted trial only. If neither branch matches,
                    ' the earlier label is kept.
                    If TBCM = AllowableBearing And Pb < BoltArea * sbT Then
                        sc1 = "C"
                    ElseIf Pb = BoltArea * sbT And TBCM < AllowableBearing Then
                        sc1 = "S"
                    End If
                End If
            Next x
        Next y
        ' If no trial balanced, the averages stay 0, and the checks on AvgO1 to AvgO5 further down
        ' read 0 as "case not found".
        If Not (Cnt = 0) Then
            AvgO1 = SumO1 / Cnt
            AvgI1 = SumI1 / Cnt
            AvgP1 = SumP1 / Cnt
        End If

        ' Case 2: x and y both run across the width, with y kept below x by the inner loop's end.
        ' The line therefore crosses the full height from x on one edge to y on the other.
        For x As Double = 0.1 To (PlateWidth - 0.1) Step (PlateWidth / 100)
            For y As Double = 0.1 To (x - 0.1) Step (PlateWidth / 100)
                TLCT = 0
                TLCC = 0
                MxL = 0
                MyL = 0
                ybar = PlateHeight * (PlateWidth - y)
                xbar = Math.Abs((x - y) * By(1) - PlateHeight * BX(1) + y * PlateHeight + PlateHeight / 2 * (x - y - PlateWidth))
                TLCM = AllowableBearing
                Pb = ModularRatio * BoltArea * TLCM * (xbar / ybar)
                If PlateHeight * BX(1) / (x - y) - PlateHeight * (x - y - PlateWidth) / (2 * (x - y)) - y * PlateHeight / (x - y) < By(1) And Pb > BoltArea * sbT Then
                    Pb = sbT * BoltArea
                    TLCM = (ybar / xbar) * Pb / (ModularRatio * BoltArea)
                End If
                MSbc = 0
                P1 = 0
                M1c = 0
                M2c = 0
                For n As Integer = 1 To (nB)
                    If Not (BX(n) > (x - y) * By(n) / PlateHeight + (x + y - PlateWidth) / 2) Then
                        a = (x - y) * By(1) / PlateHeight + (x + y - PlateWidth) / 2 - BX(1)
                        If Not a = 0 Then
                            MSbc = Pb * ((x - y) * By(n) / PlateHeight + (x + y - PlateWidth) / 2 - BX(n)) / a
                        Else
                            GoTo 10
                        End If
                        P1 = P1 - MSbc
                        M1c = M1c - MSbc * By(n)
                        M2c = M2c - MSbc * BX(n)
                    End If
10:
                Next n
                ' The stress at the far edge scales linearly. For PlateWidth=40, x=30 and y=10, sL
                ' = TLCM·10/30, which is one third of TLCM.
                sL = TLCM * (PlateWidth - x) / (PlateWidth - y)
                NL = PlateHeight * (TLCM + sL) / 8 * (PlateHeight * (x - y) / 6 + 2 * PlateWidth - x - y)
                MxL = -PlateHeight ^ 2 / 48 * ((TLCM - sL) * (2 * PlateWidth - x - y) + (TLCM + sL) * (x - y))
                MyL = PlateHeight / 48 * (PlateHeight * (x - y) / 3 * ((TLCM + sL) * (PlateWidth + x + y) / 2 + ((TLCM - sL) * (2 * PlateWidth - x - y) + (TLCM + sL) * (x - y)) / PlateHeight) + (TLCM + sL) * (2 * PlateWidth - x - y) * (PlateWidth + x + y))
                TLCT = Mx + (MxL + M1c)
                TLCC = My - (MyL + M2c)
                If Math.Abs(TLCT) < MAX / 10 And Math.Abs(TLCC) < MAX / 10 Then
                    Cnt2 = Cnt2 + 1
                    SumO2 = SumO2 + x
                    SumI2 = SumI2 + y
                    SumP2 = SumP2 + NL + P1
                    If TLCM = AllowableBearing And Pb < BoltArea * sbT Then
                        sc2 = "C"
                    ElseIf Pb = BoltArea * sbT And TLCM < AllowableBearing Then
                        sc2 = "S"
                    End If
                End If
            Next y
        Next x
        If Not (Cnt2 = 0) Then
            AvgO2 = SumO2 / Cnt2
            AvgI2 = SumI2 / Cnt2
            AvgP2 = SumP2 / Cnt2
        End If

        ' Case 3 mirrors case 2 across the height, with x starting just above y.
        For y As Double = 0.1 To (PlateHeight - 0.1) Step (PlateHeight / 100)
            For x As Double = (y + 0.1) To (PlateHeight - 0.1) Step (PlateHeight / 100)
                TRCT = 0
                TRCC = 0
                MxR = 0
                MyR = 0
                xbar = PlateWidth * (PlateHeight - y)
                ybar = Math.Abs(PlateWidth * By(1) + (y - x) * BX(1) + PlateWidth * (y + x - PlateHeight) / 2)
                TRCM = AllowableBearing
                ' In this case the bolt distance is in ybar and the reference length in xbar, so
                ' the ratio is written inverted.
                Pb = ModularRatio * BoltArea * TRCM * (ybar / xbar)
                If (x - y) * BX(1) / PlateWidth - (y + x - PlateHeight) / 2 < By(1) And Pb > BoltArea * sbT Then
                    Pb = sbT * BoltArea
                    TRCM = (xbar / ybar) * Pb / (ModularRatio * BoltArea)
                End If
                MSbc = 0
                P1 = 0
                M1c = 0
                M2c = 0
                For n As Integer = 1 To (nB)
                    If Not ((x - y) * BX(n) / PlateWidth - (y + x - PlateHeight) / 2 > By(n)) Then
                        a = By(1) - (x - y) * BX(1) / PlateWidth + (y + x - PlateHeight) / 2
                        If Not a = 0 Then
                            MSbc = Pb * (By(n) - (x - y) * BX(n) / PlateWidth + (y + x - PlateHeight) / 2) / a
                        Else
                            GoTo 15
                        End If
                        P1 = P1 - MSbc
                        M1c = M1c - MSbc * By(n)
                        M2c = M2c - MSbc * BX(n)
                    End If
15:
                Next n
                ' sR falls linearly from TRCM, just as sL does in case 2.
                sR = TRCM * (PlateHeight - x) / (PlateHeight - y)
                NR = PlateWidth / 8 * ((TRCM - sR) * (x - y) / 3 + (TRCM + sR) * (2 * PlateHeight - y - x))
                MxR = PlateWidth / 48 * ((x - y) / 3 * ((sR - TRCM) * (y + x + PlateHeight) + (TRCM - sR) * (2 * PlateHeight - y - x) + (TRCM + sR) * (x - y)) - (TRCM + sR) * (2 * PlateHeight - y - x) * (y + x + PlateHeight))
                MyR = (PlateWidth ^ 2) / 48 * ((TRCM - sR) * (2 * PlateHeight - y - x) + (TRCM + sR) * (x - y))
                TRCT = Mx + (MxR + M1c)
                TRCC = My - (MyR + M2c)
                If Math.Abs(TRCT) < MAX / 10 And Math.Abs(TRCC) < MAX / 10 Then
                    Cnt3 = Cnt3 + 1
                    SumO3 = SumO3 + y
                    SumI3 = SumI3 + x
                    SumP3 = SumP3 + NR + P1
                    If TRCM = AllowableBearing And Pb < BoltArea * sbT Then
                        sc3 = "C"
                    ElseIf Pb = BoltArea * sbT And TRCM < AllowableBearing Then
                        sc3 = "S"
                    End If
                End If
            Next x
        Next y
        If Not (Cnt3 = 0) Then
            AvgO3 = SumO3 / Cnt3
            AvgI3 = SumI3 / Cnt3
            AvgP3 = SumP3 / Cnt3
        End If

        Cnt4 = 0
        SumO4 = 0
        SumI4 = 0
        SumP4 = 0
        ' Case 4: the compressed zone is the corner triangle with legs y and x.
        For y As Double = 0.1 To (PlateWidth - 0.1) Step (PlateWidth / 100)
            For x As Double = 0.1 To (PlateHeight - 0.1) Step (PlateHeight / 100)
                TACT = 0
                TACC = 0
                MxA = 0
                MyA = 0
                ybar = y * x
                xbar = Math.Abs(y * By(1) - x * BX(1) + y * PlateHeight / 2 + x * PlateWidth / 2 - y * x)
                TACM = AllowableBearing
                Pb = ModularRatio * BoltArea * TACM * (xbar / ybar)
                ' Here Pb is capped whenever it exceeds capacity, with no side test on bolt 1.
                If Pb > BoltArea * sbT Then
                    Pb = sbT * BoltArea
                    TACM = (ybar / xbar) * Pb / (ModularRatio * BoltArea)
                End If
                MSbc = 0
                P1 = 0
                M1c = 0
                M2c = 0
                For n As Integer = 1 To (nB)
                    If Not (BX(n) > y * By(n) / x + y * PlateHeight / (2 * x) + PlateWidth / 2 - y) Then
                        a = y * By(1) / x + y * PlateHeight / (2 * x) + PlateWidth / 2 - y - BX(1)
                        If Not a = 0 Then
                            MSbc = Pb * (y * By(n) / x + y * PlateHeight / (2 * x) + PlateWidth / 2 - y - BX(n)) / a
                        Else
                            GoTo 20
                        End If
                        P1 = P1 - MSbc
                        M1c = M1c - MSbc * By(n)
                        M2c = M2c - MSbc * BX(n)
                    End If
20:
                Next n
                ' The stress block over a triangle with legs x and y and peak TACM holds
                ' y·x·TACM/6. For x=10, y=20 and TACM=75 that is 2500.
                NA = y * x * TACM / 6
                MxA = (y * TACM * ((2 * x - PlateHeight) ^ 4 - PlateHeight ^ 4) / (64 * x ^ 2) - y * TACM * (2 * x - PlateHeight) * ((2 * x - PlateHeight) ^ 3 + PlateHeight ^ 3) / (24 * x ^ 2) + y * TACM * (x - PlateHeight / 2) ^ 2 * ((2 * x - PlateHeight) ^ 2 - PlateHeight ^ 2) / (8 * x ^ 2)) / 2
                MyA = (TACM * x * (PlateWidth ^ 4 - (PlateWidth - 2 * y) ^ 4) / (64 * y ^ 2) + TACM * x * (2 * y - PlateWidth) * (PlateWidth ^ 3 - (PlateWidth - 2 * y) ^ 3) / (24 * y ^ 2) + TACM * x * (y - PlateWidth / 2) ^ 2 * (PlateWidth ^ 2 - (PlateWidth - 2 * y) ^ 2) / (8 * y ^ 2)) / 2
                TACT = Mx + (MxA + M1c)
                TACC = My - (MyA + M2c)
                If Math.Abs(TACT) < MAX / 10 And Math.Abs(TACC) < MAX / 10 Then
                    Cnt4 = Cnt4 + 1
                    SumO4 = SumO4 + y
                    SumI4 = SumI4 + x
                    SumP4 = SumP4 + NA + P1
                    If TACM = AllowableBearing And Pb < BoltArea * sbT Then
                        sc4 = "C"
                    ElseIf Pb = BoltArea * sbT And TACM < AllowableBearing Then
                        sc4 = "S"
                    End If
                End If
            Next x
        Next y
        If Not (Cnt4 = 0) Then
            AvgO4 = SumO4 / Cnt4
            AvgI4 = SumI4 / Cnt4
            AvgP4 = SumP4 / Cnt4
        End If

        SumO5 = 0
        SumI5 = 0
        SumP5 = 0
        ' Case 5: no concrete. Every bolt force is scaled from bolt 1 at full capacity
        ' sbT*BoltArea, and the line may lie up to twice the plate size away.
        For y As Double = 1 To (2 * PlateWidth) Step (PlateWidth / 100)
            For x As Double = 1 To (2 * PlateHeight) Step (PlateHeight / 100)
                M1p = sbT * BoltArea
                Mx2 = 0
                M2r = 0
                M3r = 0
                M1r = 0
                ' No side test is applied: every bolt takes a share, and the ratio's denominator a
                ' does not change across n.
                For n As Integer = 1 To (nB)
                    a = y * By(1) / x + (y * PlateHeight + x * PlateWidth) / (2 * x) + y - BX(1)
                    Mx2 = M1p * (y * By(n) / x + (y * PlateHeight + x * PlateWidth) / (2 * x) + y - BX(n)) / a
                    M2r = M2r - Mx2
                    M3r = M3r - Mx2 * By(n)
                    M1r = M1r - Mx2 * BX(n)
                Next n
                ' Acceptance here uses the tighter tolerance of MAX/15.
                If Math.Abs(Mx + M3r) < MAX / 15 And Math.Abs(My - M1r) < MAX / 15 Then
                    SumO5 = SumO5 + y
                    SumI5 = SumI5 + x
                    ' M2r is the negative sum of the bolt forces, so the averaged axial force is
                    ' tensile.
                    SumP5 = SumP5 + M2r
                    Cnt5 = Cnt5 + 1
                End If
            Next x
        Next y
        If Not (Cnt5 = 0) Then
            AvgO5 = SumO5 / Cnt5
            AvgI5 = SumI5 / Cnt5
            AvgP5 = SumP5 / Cnt5
        End If
        ' If neither the full-compression check nor any of cases 1 to 4 was labelled "C", the
        ' plate is reported inadequate and nothing more is shown.
        If sc <> "C" And sc1 <> "C" And sc2 <> "C" And sc3 <> "C" And sc4 <> "C" Then
            MsgBox("ابعاد و مشخصات کف ستون برای بارهای وارده کفایت نمی کند")
            Exit Sub
        End If

        ' Cases are written in order 1 to 5 and each overwrites the labels, so a later case that
        ' found balanced trials replaces an earlier result.
        If Not (AvgO1 = 0) Then
            If sc1 = "C" Then
                lblPc.Text = CInt(AvgP1)
            Else
                lblPt.Text = CInt(AvgP1)
            End If
        End If

        If Not (AvgO2 = 0) Then
            If sc2 = "C" Then
                lblPc.Text = CInt(AvgP2)
            Else
                lblPt.Text = CInt(AvgP2)
            End If
        End If
        If Not (AvgO3 = 0) Then
            If sc3 = "C" Then
                lblPc.Text = CInt(AvgP3)
            Else
                lblPt.Text = CInt(AvgP3)
            End If
        End If

        If Not (AvgO4 = 0) Then
            If sc4 = "C" Then
                lblPc.Text = CInt(AvgP4)
            Else
                lblPt.Text = CInt(AvgP4)
            End If
        End If

        ' Any balanced bolts-only result goes to the tension label and marks that case "S".
        If Not (AvgO5 = 0) Then
            lblPt.Text = CInt(AvgP5)
            sc5 = "S"
        End If
        ' When no case was bolt-governed and P exceeds 0.9 of the plate's full bearing capacity,
        ' the tension label shows the negative of the whole bolt group's capacity. For 4 bolts of
        ' area π with sbT=1320 that is about −16588.
        If Not (sc1 = "S") And Not (sc2 = "S") And Not (sc3 = "S") And Not (sc4 = "S") And Not (sc5 = "S") And _
            (P > 0.9 * PlateHeight * PlateWidth * AllowableBearing) Then
            lblPt.Text = CInt(-Math.Abs(nB * BoltArea * sbT))
        ElseIf Not (sc1 = "S") And Not (sc2 = "S") And Not (sc3 = "S") And Not (sc4 = "S") And Not (sc5 = "S") Then
            MsgBox("ابعاد و مشخصات کف ستون برای بارهای وارده کفایت نمی کند")
        End If
    End Sub

    Private Sub lnkExample_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkExample.LinkClicked
        ' ShowDialog keeps the example form modal until it is closed.
        Dim frm As New frmExample
        frm.ShowDialog()
    End Sub
End Class
