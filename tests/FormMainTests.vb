''' <summary>
''' One test a job, each on the real FormMain, shown so that Load reads the shipped price lists, and
''' driven through its own controls and menu items. Modal boxes are answered by a timer.
''' </summary>
Public Class FormMainTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets its own
    ''' FormMain, and Dispose runs after the test.
    ''' </summary>
    Private Form As New WindowsApplication1.FormMain

    Public Sub New()
        Try
            ' This removes the saved "Sneaker" settings so that values stored by earlier runs or
            ' tests cannot affect Load. DeleteSetting throws when the section is missing, so the
            ' error is ignored.
            DeleteSetting("Sneaker")
        Catch
        End Try
        ' Showing the form raises Load. DoEvents then handles the messages that are still waiting
        ' before the test touches any control.
        Form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        Try
            DeleteSetting("Sneaker")
        Catch
        End Try
    End Sub

    ''' <summary>Runs the action, pressing OK on each box it raises (after typing Answer into an
    ''' InputBox), and returns how many boxes were answered.</summary>
    Private Function Answered(ByVal Action As Action, Optional ByVal Answer As String = Nothing) As Integer
        Dim Count As Integer
        ' A WinForms timer ticks on the UI thread. The modal loop of a shown box still pumps
        ' messages, so this handler runs while Action is blocked inside ShowDialog or InputBox.
        Dim TimerAnswer As New Timer With {.Interval = 200}
        AddHandler TimerAnswer.Tick,
            Sub()
                ' The open forms are copied first because pressing OK closes a form, which changes
                ' Application.OpenForms while it is being looped over.
                For Each objForm As Form In New ArrayList(Application.OpenForms)
                    If TypeOf objForm Is WindowsApplication1.FormMain Then Continue For
                    For Each objControl As Control In objForm.Controls
                        If TypeOf objControl Is TextBox And Answer IsNot Nothing Then objControl.Text = Answer
                    Next
                    For Each objControl As Control In objForm.Controls
                        If objControl.Text = "OK" Then CType(objControl, Button).PerformClick()
                    Next
                    Count += 1
                Next
            End Sub
        TimerAnswer.Start()
        Action()
        ' Action has returned once its last box is closed, so disposing the timer here stops it
        ' before it can touch later forms.
        TimerAnswer.Dispose()
        Return Count
    End Function

    ''' <summary>Lets TimerSneaker tick at least once.</summary>
    Private Sub WaitForTick()
        ' The loop sleeps and pumps messages in turns, so the form's timers can fire while the
        ' test thread waits.
        Dim Until As Date = Now.AddMilliseconds(1500)
        Do While Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Function QuantityBoxes() As ComboBox()
        Return {Form.ComboBoxXtrain, Form.ComboBoxBBall, Form.ComboBoxFit, Form.ComboBoxRun, Form.ComboBoxWalk}
    End Function

    <Fact>
    Public Sub StartFillsTheBrandAndQuantityLists()
        Assert.Equal({"", "Addidas", "Reebok", "Nike", "Etonic", "Converse"}, Form.ComboBoxBrand.Items.Cast(Of String)())
        For Each Box In QuantityBoxes()
            ' Range(0, 11) yields the integers 0 through 10, so each quantity list must hold
            ' exactly those numbers in that order.
            Assert.Equal(Enumerable.Range(0, 11), Box.Items.Cast(Of Integer)())
        Next
    End Sub

    <Fact>
    Public Sub BrandAndSizeEnableOnlyTheOfferedTypes()
        Form.ComboBoxBrand.SelectedItem = "Addidas"
        ' Choosing a brand without an age group enables none of the quantity boxes.
        Assert.All(QuantityBoxes(), Sub(Box) Assert.False(Box.Enabled))
        Form.RadioButtonAdult.PerformClick()
        ' Adult Addidas has no Walk price; Child Addidas has no Fit price.
        Assert.Equal({True, True, True, True, False}, QuantityBoxes().Select(Function(Box) Box.Enabled))
        Form.ComboBoxFit.SelectedItem = 3
        ' Child Addidas offers no Fit, so switching from Adult disables Fit and resets its chosen
        ' 3 to 0.
        Form.RadioButtonChild.PerformClick()
        Assert.Equal({True, True, False, True, True}, QuantityBoxes().Select(Function(Box) Box.Enabled))
        Assert.Equal(0, Form.ComboBoxFit.SelectedItem)
        Form.ComboBoxBrand.SelectedItem = ""
        Assert.All(QuantityBoxes(), Sub(Box) Assert.False(Box.Enabled))
    End Sub

    <Fact>
    Public Sub CalculatePricesTheOrderFromTheChosenSizesList()
        Form.ComboBoxBrand.SelectedItem = "Addidas"
        ' Pressing Calculate with a brand but no age group raises two boxes and leaves the label
        ' at its plain text.
        Assert.Equal(2, Answered(AddressOf Form.ButtonCalc.PerformClick))
        Assert.Equal("Your Price", Form.LabelPrice.Text)
        Form.RadioButtonAdult.PerformClick()
        Form.ComboBoxXtrain.SelectedItem = 2
        Form.ComboBoxRun.SelectedItem = 1
        Form.ButtonCalc.PerformClick()
        Assert.Equal("Your Price: $249.93", Form.LabelPrice.Text)
        Form.RadioButtonChild.PerformClick()
        ' The same 2 Xtrain and 1 Run are priced again from the child list, which gives a lower
        ' total.
        Form.ButtonCalc.PerformClick()
        Assert.Equal("Your Price: $139.93", Form.LabelPrice.Text)
    End Sub

    <Fact>
    Public Sub ClearFormEmptiesTheOrder()
        Form.RadioButtonAdult.PerformClick()
        Form.ComboBoxBrand.SelectedItem = "Nike"
        Form.ComboBoxRun.SelectedItem = 4
        Form.ButtonCalc.PerformClick()
        Form.ButtonClear.PerformClick()
        ' Clear sets the brand to no selection (Nothing), not to the empty first item.
        Assert.Null(Form.ComboBoxBrand.SelectedItem)
        Assert.All(QuantityBoxes(), Sub(Box) Assert.Equal(0, Box.SelectedItem))
        Assert.False(Form.RadioButtonAdult.Checked Or Form.RadioButtonChild.Checked)
        Assert.Equal("Your Price", Form.LabelPrice.Text)
    End Sub

    <Fact>
    Public Sub DateAndTimeIsShownAndRemembered()
        Form.MenuItemDateAndTimeOn.PerformClick()
        WaitForTick()
        ' LabelTime must hold text that parses as a date within 5 seconds of now.
        Assert.InRange(DateDiff(DateInterval.Second, CDate(Form.LabelTime.Text), Now), 0, 5)
        ' A second FormMain reads the settings in its own Load, which proves that the choice was
        ' saved.
        Using NextStart As New WindowsApplication1.FormMain
            NextStart.Show()
            Assert.True(NextStart.MenuItemDateAndTimeOn.Checked)
            Assert.False(NextStart.MenuItemDateAndTimeOff.Checked)
        End Using
        Form.MenuItemDateAndTimeOff.PerformClick()
        WaitForTick()
        Assert.Equal("", Form.LabelTime.Text)
        Assert.Equal("False", GetSetting("Sneaker", "Startup", "DateDisplay"))
    End Sub

    <Fact>
    Public Sub CustomColorsArePaintedAndRemembered()
        Form.ColorDialogSneaker.Color = Color.Yellow
        ' The colour dialog counts as one box. Pressing OK returns the preset Yellow.
        Assert.Equal(1, Answered(AddressOf Form.MenuItemBackColor.PerformClick))
        Form.ColorDialogSneaker.Color = Color.Navy
        Answered(AddressOf Form.MenuItemForeColor.PerformClick)
        WaitForTick()
        ' Colours are compared by ToArgb because Color equality also compares the name, and
        ' Color.Yellow is a named colour.
        Assert.Equal(Color.Yellow.ToArgb(), Form.BackColor.ToArgb())
        Assert.Equal(Color.Navy.ToArgb(), Form.ForeColor.ToArgb())
        Using NextStart As New WindowsApplication1.FormMain
            NextStart.Show()
            Assert.True(NextStart.MenuItemBackColor.Checked And NextStart.MenuItemForeColor.Checked)
            Assert.False(NextStart.MenuItemColorDefault.Checked)
        End Using
        Form.MenuItemColorDefault.PerformClick()
        WaitForTick()
        Assert.Equal(Control.DefaultBackColor, Form.BackColor)
        ' Going back to the default colours stores "0" for both saved colour values.
        Assert.Equal("0", GetSetting("Sneaker", "Startup", "BackColor"))
        Assert.Equal("0", GetSetting("Sneaker", "Startup", "ForeColor"))
    End Sub

    <Fact>
    Public Sub ExitNeedsThePassword()
        ' A wrong password raises two boxes and leaves the form open. The right password raises
        ' one box and closes the form.
        Assert.Equal(2, Answered(AddressOf Form.MenuItemExit.PerformClick, "123456"))
        Assert.False(Form.IsDisposed)
        Assert.Equal(1, Answered(AddressOf Form.MenuItemExit.PerformClick, "741852"))
        Assert.True(Form.IsDisposed)
    End Sub
End Class
