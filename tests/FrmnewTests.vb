<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The jobs of the main window, each through frmnew's own controls and click handlers.
''' </summary>
Public Class FrmnewTests

    ''' <summary>
    ''' Button.PerformClick raises Click only when the button can be selected, which needs a visible
    ''' form, so every test starts from a form built here and shown.
    ''' </summary>
    Private Shared Function Shown() As frmnew
        Dim frm As New frmnew
        frm.Show()
        Return frm
    End Function

    ''' <summary>
    ''' Enters one bolt the way a user would, through the X and Y boxes and the Add button. Every
    ''' caller sets txtDb before this.
    ''' </summary>
    Private Shared Sub Register(frm As frmnew, x As String, y As String)
        frm.txtX.Text = x
        frm.txtY.Text = y
        frm.btnAdd.PerformClick()
    End Sub

    ''' <summary>
    ''' Turns list items into strings so that Assert.Equal can compare the rows with plain string
    ''' arrays.
    ''' </summary>
    Private Shared Function Rows(list As ListBox) As String()
        Return list.Items.Cast(Of Object).Select(Function(item) item.ToString()).ToArray()
    End Function

    ''' <summary>
    ''' Reads the form's private nB field by reflection. The tests check that this count stays equal
    ''' to the number of rows in lstX and lstY.
    ''' </summary>
    Private Shared Function BoltCount(frm As frmnew) As Integer
        Return CInt(GetType(frmnew).GetField("nB", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm))
    End Function

    ''' <summary>A form with three bolts registered: (1, 2), (3, 4), (5, 6).</summary>
    Private Shared Function WithThreeBolts() As frmnew
        Dim frm = Shown()
        ' Db is set before the first registration, as in every test that registers bolts.
        frm.txtDb.Text = "2"
        Register(frm, "1", "2")
        Register(frm, "3", "4")
        Register(frm, "5", "6")
        Return frm
    End Function

    ''' <summary>The plate, Db and loads of the worked example of frmExample: a 50x50 plate.</summary>
    Private Shared Sub EnterPlateAndLoads(frm As frmnew)
        ' Every value is entered as text, so the Calculate handler has to parse each box.
        frm.txtWidth.Text = "50"
        frm.txtHeight.Text = "50"
        frm.txtFu.Text = "4000"
        frm.txtFc.Text = "250"
        frm.txtArea.Text = "2500"
        frm.txtDb.Text = "2"
        frm.txtMx.Text = "2"
        frm.txtMy.Text = "1"
        frm.txtV.Text = "1"
    End Sub

    ''' <summary>The worked example of frmExample: the plate and loads with four bolts.</summary>
    Private Shared Sub EnterExample(frm As frmnew)
        ' Four bolts at (±20, ±20), which puts one near each corner of the 50x50 plate, placed
        ' symmetrically about its centre.
        EnterPlateAndLoads(frm)
        Register(frm, "-20", "20")
        Register(frm, "20", "20")
        Register(frm, "20", "-20")
        Register(frm, "-20", "-20")
    End Sub

    <Fact>
    Public Sub Start_OpensFrmnewAsMainFormWithFourTabs()
        ' Building MyApplication and calling its non-public OnCreateMainForm creates the main form
        ' the way application startup does, but without running a message loop.
        Dim app As New Global.BasePlate.My.MyApplication
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Using frm = Assert.IsType(Of frmnew)(app.GetType().GetProperty("MainForm", flags).GetValue(app))
            frm.Show()
            Assert.Equal("کف ستون", frm.Text)
            Assert.Equal({"تحلیل", "راهنما", "درباره ما", "دامنه کاربرد"},
                         frm.TabControl1.TabPages.Cast(Of TabPage).Select(Function(page) page.Text))
            ' Each of the four tabs must hold at least one control.
            Assert.All(frm.TabControl1.TabPages.Cast(Of TabPage), Sub(page) Assert.NotEmpty(page.Controls))
            Assert.Contains(frm.Label8, frm.TabPage4.Controls.Cast(Of Control))
        End Using
    End Sub

    ''' <summary>
    ''' After a successful registration, X and Y are cleared so the next bolt starts from empty
    ''' boxes.
    ''' </summary>
    <Fact>
    Public Sub Register_AddsTheBoltToBothListsAndClearsXAndY()
        Using frm = Shown()
            frm.txtDb.Text = "2"
            Register(frm, "10", "-5")
            Assert.Equal({"10"}, Rows(frm.lstX))
            Assert.Equal({"-5"}, Rows(frm.lstY))
            Assert.Equal(1, BoltCount(frm))
            Assert.Equal("", frm.txtX.Text)
            Assert.Equal("", frm.txtY.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Register_NonNumericInputShowsTheMessageAndChangesNothing()
        ' The answerer is created after WithThreeBolts, so it only answers dialogs raised by the
        ' bad registration. Its timer keeps ticking because the message box pumps messages while
        ' it waits.
        Using frm = WithThreeBolts(), answers As New DialogAnswerer(DialogResult.OK)
            Register(frm, "abc", "4")
            Assert.Equal({"طول، عرض و قطر بولت را درست وارد کنید"}, answers.Messages)
            Assert.Equal({"1", "3", "5"}, Rows(frm.lstX))
            Assert.Equal({"2", "4", "6"}, Rows(frm.lstY))
            Assert.Equal(3, BoltCount(frm))
        End Using
    End Sub

    <Fact>
    Public Sub Select_MovesLstYToTheSameRowAndEnablesDeleteAndEdit()
        Using frm = WithThreeBolts()
            ' Delete and Edit stay disabled until a row is selected.
            Assert.False(frm.btnDel.Enabled)
            Assert.False(frm.btnEdit.Enabled)
            ' Selecting a row in lstX moves lstY to the same index, which keeps the two lists in
            ' step.
            frm.lstX.SelectedIndex = 1
            Assert.Equal(1, frm.lstY.SelectedIndex)
            Assert.True(frm.btnDel.Enabled)
            Assert.True(frm.btnEdit.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Edit_NextRegisterOverwritesTheRowAndDeleteStaysOffMeanwhile()
        Using frm = WithThreeBolts()
            frm.lstX.SelectedIndex = 1
            ' Edit copies row 1 back into the text boxes. The next Register then replaces that row
            ' instead of appending, so the count stays at 3 and Delete comes back on.
            frm.btnEdit.PerformClick()
            Assert.Equal("3", frm.txtX.Text)
            Assert.Equal("4", frm.txtY.Text)
            Assert.False(frm.btnDel.Enabled)
            Register(frm, "30", "40")
            Assert.Equal({"1", "30", "5"}, Rows(frm.lstX))
            Assert.Equal({"2", "40", "6"}, Rows(frm.lstY))
            Assert.Equal(3, BoltCount(frm))
            Assert.True(frm.btnDel.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Delete_CancelKeepsTheRowAndOkRemovesItFromBothLists()
        Using frm = WithThreeBolts()
            frm.lstX.SelectedIndex = 1
            ' The first confirmation is answered with Cancel, so nothing is removed. The second is
            ' answered with OK, which removes index 1 from both lists, lowers the count to 2 and
            ' disables both buttons.
            Using answers As New DialogAnswerer(DialogResult.Cancel)
                frm.btnDel.PerformClick()
                Assert.Equal({"آیا از حذف مطمئن هستید؟"}, answers.Messages)
            End Using
            Assert.Equal({"1", "3", "5"}, Rows(frm.lstX))
            Assert.Equal(3, BoltCount(frm))
            Using answers As New DialogAnswerer(DialogResult.OK)
                frm.btnDel.PerformClick()
            End Using
            Assert.Equal({"1", "5"}, Rows(frm.lstX))
            Assert.Equal({"2", "6"}, Rows(frm.lstY))
            Assert.Equal(2, BoltCount(frm))
            Assert.False(frm.btnDel.Enabled)
            Assert.False(frm.btnEdit.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Calculate_ShowsBothAxialForcesForTheExample()
        ' With the example inputs no message box appears. The two results are shown as
        ' whole-number text, and frmExample's text contains the same numbers.
        Using frm = Shown(), answers As New DialogAnswerer(DialogResult.OK)
            EnterExample(frm)
            frm.btnCalculate.PerformClick()
            Assert.Empty(answers.Messages)
            Assert.Equal("151500", frm.lblPc.Text)
            Assert.Equal("-4302", frm.lblPt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Calculate_TooSmallPlateIsNotAdequate()
        Using frm = Shown(), answers As New DialogAnswerer(DialogResult.OK)
            EnterExample(frm)
            ' Raising Mx and My from 2 and 1 to 20 and 20 makes the plate inadequate. lblPt stays
            ' empty, which shows that the calculation stops after the message.
            frm.txtMx.Text = "20"
            frm.txtMy.Text = "20"
            frm.btnCalculate.PerformClick()
            Assert.Equal({"ابعاد و مشخصات کف ستون برای بارهای وارده کفایت نمی کند"}, answers.Messages)
            Assert.Equal("", frm.lblPt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Calculate_MissingInputAsksForItAndShowsNoResult()
        ' Three calls, each missing one thing: first no bolt is registered, then the width is
        ' empty, then Db is empty. Each call produces exactly one message, and no result is
        ' written.
        Using frm = Shown(), answers As New DialogAnswerer(DialogResult.OK)
            EnterPlateAndLoads(frm)
            frm.btnCalculate.PerformClick()
            ' Db is still 2 here, so this registration succeeds before the width is cleared.
            Register(frm, "-20", "20")
            frm.txtWidth.Text = ""
            frm.btnCalculate.PerformClick()
            frm.txtWidth.Text = "50"
            frm.txtDb.Text = ""
            frm.btnCalculate.PerformClick()
            Assert.Equal({"حداقل یک بولت ثبت کنید",
                          "ابعاد و مشخصات کف ستون و بارهای وارده را درست وارد کنید",
                          "قطر بولت را درست وارد کنید"}, answers.Messages)
            Assert.Equal("", frm.lblPc.Text)
            Assert.Equal("", frm.lblPt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Calculate_HighShearWarnsAndGoesOn()
        Using frm = Shown(), answers As New DialogAnswerer(DialogResult.OK)
            EnterExample(frm)
            ' A shear of 20 triggers the warning, but the calculation still fills lblPc. First()
            ' is used because more messages may follow the warning.
            frm.txtV.Text = "20"
            frm.btnCalculate.PerformClick()
            Assert.Equal("برش موجود از ظرفیت برشی بولت ها بیشتر است", answers.Messages.First())
            Assert.NotEqual("", frm.lblPc.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HelpAndScope_ShowTheirTextsAndThePictureFromTheResources()
        Using frm = Shown()
            ' ComponentResourceManager reads the form's own resource strings, so the help and
            ' scope texts are compared exactly, not just searched for a word.
            Dim resources As New ComponentResourceManager(GetType(frmnew))
            Assert.Contains("ثبت", frm.TextBox1.Text)
            Assert.Equal(resources.GetString("TextBox1.Text"), frm.TextBox1.Text)
            Assert.Contains("Mx", frm.TextBox2.Text)
            Assert.Equal(resources.GetString("TextBox2.Text"), frm.TextBox2.Text)
            Assert.Equal(New Size(304, 251), frm.PictureBox1.Image.Size)
        End Using
    End Sub

    <Fact>
    Public Sub Example_LinkOpensFrmExampleAsModalDialog()
        Using frm = Shown(), answers As New DialogAnswerer(DialogResult.Cancel)
            ' LinkLabel has no PerformClick, so the protected OnLinkClicked is invoked with the
            ' first link to raise LinkClicked.
            Dim raise = GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance)
            raise.Invoke(frm.lnkExample, {New LinkLabelLinkClickedEventArgs(frm.lnkExample.Links(0))})
            ' The dialog stays open until the answerer sets Cancel. Because frmExample has no
            ' msgbox_text field, it is collected in Dialogs, and exactly one dialog must have
            ' opened.
            Dim example = Assert.IsType(Of frmExample)(Assert.Single(answers.Dialogs))
            Assert.Contains("151500", example.TextBox1.Text)
            Assert.Contains("-4302", example.TextBox1.Text)
        End Using
    End Sub
End Class
