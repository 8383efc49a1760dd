Imports System.Drawing
Imports System.ComponentModel
Imports System
Partial Public Class FormMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' One price-list row: the unit price of each shoe type for one brand. A price of 0 means the
    ''' type is not offered, and its quantity box is disabled.
    ''' </summary>
    Public Structure Prices
        Dim Brand As String
        Dim XTrain As Double
        Dim BBall As Double
        Dim Fit As Double
        Dim Run As Double
        Dim Walk As Double
    End Structure

    ''' <summary>
    ''' Bounds are 0 to 5, so each array holds six rows. Row 0 is never read from file and stays all
    ''' zero; rows 1 to 5 hold the brands in the order the Select Case blocks map them.
    ''' </summary>
    Dim Adult(5) As Prices
    Dim Child(5) As Prices
    Private iBackColor As Integer
    Private iForeColor As Integer
    Private DateDisplay As Boolean
    Shared Sub Main()
        Application.Run(New FormMain)
    End Sub

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer
        With ComboBoxBrand
            .Items.Add("")
            .Items.Add("Addidas")
            .Items.Add("Reebok")
            .Items.Add("Nike")
            .Items.Add("Etonic")
            .Items.Add("Converse")
        End With
        'The following loops through the controls on the form to find those
        'starting with "ComboBox" but not "ComboBoxBrand" and add numbers 0-10 to them.
        Dim objControl As Control
        Dim objComboBoxQuant As ComboBox
        For Each objControl In Controls
            With objControl
                ' Only controls directly on the form are scanned, not those inside GroupBox1. Any
                ' such control whose name starts with "ComboBox", apart from the brand box, is
                ' treated as a quantity box.
                If Mid(.Name, 1, 8) = "ComboBox" And .Name <> "ComboBoxBrand" Then
                    objComboBoxQuant = objControl
                    With objComboBoxQuant
                        ' Items are added as Integers, so the later "SelectedItem = 0" matches the
                        ' 0 item.
                        For i = 0 To 10
                            .Items.Add(i)
                        Next
                    End With
                End If
            End With
        Next
        'The following reads in data and assigns it to the arrays.
        Dim FileTitle As String       'The title at the top of each price file.
        Dim F As Integer
        F = FreeFile()
        FileOpen(F, "Adult Sneaker Prices.txt", OpenMode.Input)
        ' The first value in each file is read and thrown away before the five rows.
        Input(F, FileTitle)
        ' Fields must appear in this order in each row: XTrain, BBall, Fit, Run, Walk, then Brand.
        ' The row number, not the Brand text, decides which brand a row prices, so rows must
        ' follow the Addidas, Reebok, Nike, Etonic, Converse order.
        For i = 1 To 5
            Input(F, Adult(i).XTrain)
            Input(F, Adult(i).BBall)
            Input(F, Adult(i).Fit)
            Input(F, Adult(i).Run)
            Input(F, Adult(i).Walk)
            Input(F, Adult(i).Brand)
        Next
        FileClose(F)
        F = FreeFile()
        FileOpen(F, "Child Sneaker Prices.txt", OpenMode.Input)
        Input(F, FileTitle)
        For i = 1 To 5
            Input(F, Child(i).XTrain)
            Input(F, Child(i).BBall)
            Input(F, Child(i).Fit)
            Input(F, Child(i).Run)
            Input(F, Child(i).Walk)
            Input(F, Child(i).Brand)
        Next
        FileClose(F)
        ' A colour of 0 means "not customised". Any opaque colour has alpha FF, so its ToArgb is
        ' never 0; white, for example, is -1.
        iForeColor = GetSetting("Sneaker", "Startup", "ForeColor", "0")
        iBackColor = GetSetting("Sneaker", "Startup", "BackColor", "0")
        ' With no saved value, "0" converts to False, so the date starts hidden on first run even
        ' though the designer checks On.
        DateDisplay = GetSetting("Sneaker", "Startup", "DateDisplay", "0")
        If iForeColor <> 0 And iBackColor <> 0 Then
            MenuItemBackColor.Checked = True
            MenuItemForeColor.Checked = True
            MenuItemColorDefault.Checked = False
        ElseIf iForeColor <> 0 Then
            MenuItemForeColor.Checked = True
            MenuItemColorDefault.Checked = False
        ElseIf iBackColor <> 0 Then
            MenuItemBackColor.Checked = True
            MenuItemColorDefault.Checked = False
        Else
            MenuItemColorDefault.Checked = True
        End If
        MenuItemDateAndTimeOn.Checked = DateDisplay
        MenuItemDateAndTimeOff.Checked = Not DateDisplay
    End Sub


    'The following clears data from the form
    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        ' When a brand was selected, clearing it raises SelectedValueChanged, which disables and
        ' zeroes the quantity boxes. Unchecking the radio buttons in code raises no Click.
        ComboBoxBrand.SelectedItem = Nothing
        ComboBoxBBall.SelectedItem = 0
        ComboBoxFit.SelectedItem = 0
        ComboBoxRun.SelectedItem = 0
        ComboBoxWalk.SelectedItem = 0
        ComboBoxXtrain.SelectedItem = 0
        RadioButtonAdult.Checked = False
        RadioButtonChild.Checked = False
        LabelPrice.Text = "Your Price"
    End Sub


    'The following calls a function which calculates the
    'price of the sneakers selected by the user.  It checks
    'to see that the user has selected at least 1 brand,
    'size etc.
    Private Sub ButtonCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalc.Click
        Dim BrandCheck As Boolean
        Dim SizeCheck As Boolean
        Dim QuantCheck As Boolean
        If RadioButtonAdult.Checked Or RadioButtonChild.Checked Then
            SizeCheck = True
        Else : MsgBox("No size selected")
        End If
        Select Case ComboBoxBrand.SelectedItem
            ' A blank item and no selection (Nothing) both compare equal to "" here, so either one
            ' counts as no brand.
            Case Is <> ""
                BrandCheck = True
            Case Else : MsgBox("No brand selected")
        End Select
        ' CInt of an unselected box (Nothing) gives 0. Each failed check shows its own message, so
        ' up to three can appear.
        If CInt(ComboBoxBBall.SelectedItem) > 0 Or CInt(ComboBoxFit.SelectedItem) > 0 Or CInt(ComboBoxRun.SelectedItem) > 0 Or CInt(ComboBoxWalk.SelectedItem) > 0 Or CInt(ComboBoxXtrain.SelectedItem) > 0 Then
            QuantCheck = True
        Else : MsgBox("No quantities selected")
        End If
        If SizeCheck And BrandCheck And QuantCheck Then
            ' "#" shows no leading zero: 2 x 49.99 + 1 x 30 = 129.98 shows "$129.98", but 0.5
            ' would show "$.50".
            LabelPrice.Text = "Your Price: " & Format(CalcPrice(), "$#.00")
        End If
    End Sub


    'The following function calculates the price.
    Private Function CalcPrice() As Double
        Dim i As Integer
        Select Case ComboBoxBrand.SelectedItem
            Case "Addidas"
                i = 1
            Case "Reebok"
                i = 2
            Case "Nike"
                i = 3
            Case "Etonic"
                i = 4
            Case "Converse"
                i = 5
        End Select
        If RadioButtonAdult.Checked Then
            ' Total is the sum of quantity times unit price per type, e.g. 2 Run at 60 + 1 Walk at
            ' 45 = 165.
            Return CDbl(ComboBoxBBall.SelectedItem) * Adult(i).BBall + CDbl(ComboBoxXtrain.SelectedItem) * Adult(i).XTrain + CDbl(ComboBoxFit.SelectedItem) * Adult(i).Fit + CDbl(ComboBoxRun.SelectedItem) * Adult(i).Run + CDbl(ComboBoxWalk.SelectedItem) * Adult(i).Walk
        Else : Return CDbl(ComboBoxBBall.SelectedItem) * Child(i).BBall + CDbl(ComboBoxXtrain.SelectedItem) * Child(i).XTrain + CDbl(ComboBoxFit.SelectedItem) * Child(i).Fit + CDbl(ComboBoxRun.SelectedItem) * Child(i).Run + CDbl(ComboBoxWalk.SelectedItem) * Child(i).Walk
        End If
    End Function


    'The following three subroutines trigger the call
    'to the appropriate subroutine that enables
    'or disables the QUANTITY combobox.
    Private Sub ComboBoxBrand_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxBrand.SelectedValueChanged
        EnableDisableComboBoxQuant()
        LabelPrice.Text = "Your Price"
    End Sub
    Private Sub EnableDisableComboBoxQuant()
        Dim i As Integer
        Dim objControl As Control
        Dim objComboBoxQuant As ComboBox

        Select Case ComboBoxBrand.SelectedItem
            Case "Addidas"
                i = 1
            Case "Reebok"
                i = 2
            Case "Nike"
                i = 3
            Case "Etonic"
                i = 4
            Case "Converse"
                i = 5
        End Select
        'The following ensures all comboboxes are disabled except the non-empty brand box
        'if a brand is not selected or a size is not selected.
        If i = 0 Or RadioButtonAdult.Checked = False And RadioButtonChild.Checked = False Then
            For Each objControl In Controls
                If Mid(objControl.Name, 1, 8) = "ComboBox" And objControl.Name <> "ComboBoxBrand" Then
                    objControl.Enabled = False
                End If
            Next
        Else
            If RadioButtonAdult.Checked Then
                ' A type stays usable only when its price for this brand and size is above 0.
                LabelBBall.Enabled = Adult(i).BBall > 0
                ComboBoxBBall.Enabled = Adult(i).BBall > 0
                LabelXtrain.Enabled = Adult(i).XTrain > 0
                ComboBoxXtrain.Enabled = Adult(i).XTrain > 0
                LabelFit.Enabled = Adult(i).Fit > 0
                ComboBoxFit.Enabled = Adult(i).Fit > 0
                LabelRun.Enabled = Adult(i).Run > 0
                ComboBoxRun.Enabled = Adult(i).Run > 0
                LabelWalk.Enabled = Adult(i).Walk > 0
                ComboBoxWalk.Enabled = Adult(i).Walk > 0
            ElseIf RadioButtonChild.Checked Then
                LabelBBall.Enabled = Child(i).BBall > 0
                ComboBoxBBall.Enabled = Child(i).BBall > 0
                LabelXtrain.Enabled = Child(i).XTrain > 0
                ComboBoxXtrain.Enabled = Child(i).XTrain > 0
                LabelFit.Enabled = Child(i).Fit > 0
                ComboBoxFit.Enabled = Child(i).Fit > 0
                LabelRun.Enabled = Child(i).Run > 0
                ComboBoxRun.Enabled = Child(i).Run > 0
                LabelWalk.Enabled = Child(i).Walk > 0
                ComboBoxWalk.Enabled = Child(i).Walk > 0
            End If
        End If
        'The following loop sets all comboboxes with DISABLED to 0.
        For Each objControl In Controls
            ' Disabled boxes are zeroed so CalcPrice never counts a type that cannot be chosen.
            If Mid(objControl.Name, 1, 8) = "ComboBox" And objControl.Enabled = False Then
                objComboBoxQuant = objControl
                objComboBoxQuant.SelectedItem = 0
            End If
        Next
        objComboBoxQuant = Nothing
    End Sub


    Private Sub RadioButtonAdult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAdult.Click
        EnableDisableComboBoxQuant()
        LabelPrice.Text = "Your Price"
    End Sub

    Private Sub RadioButtonChild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonChild.Click
        EnableDisableComboBoxQuant()
        LabelPrice.Text = "Your Price"
    End Sub

    'The following sub will let the time display on the form in the correct
    'color the user selected.
    Private Sub TimerSneaker_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSneaker.Tick

        If MenuItemDateAndTimeOn.Checked Then
            ' The timer fires every 1000 ms, so date and colour changes show within a second
            ' rather than at once.
            LabelTime.Text = Format(Now, "General Date")
        Else : LabelTime.Text = Nothing
        End If
        If MenuItemColorDefault.Checked Then
            BackColor = Control.DefaultBackColor
            ForeColor = Control.DefaultForeColor
        Else
            ' Both stored values are used together whenever Default is unchecked.
            BackColor = Color.FromArgb(iBackColor)
            ForeColor = Color.FromArgb(iForeColor)
        End If
    End Sub

    'The following allows the user to select whether
    'the date and time is or is not displayed on the screen
    Private Sub MenuItemDateAndTimeOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemDateAndTimeOn.Click
        MenuItemDateAndTimeOn.Checked = True
        MenuItemDateAndTimeOff.Checked = False
        SaveSetting("Sneaker", "Startup", "DateDisplay", True)
    End Sub

    Private Sub MenuItemDateAndTimeOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemDateAndTimeOff.Click
        MenuItemDateAndTimeOn.Checked = False
        MenuItemDateAndTimeOff.Checked = True
        SaveSetting("Sneaker", "Startup", "DateDisplay", False)
    End Sub


    'The following sub sets the color back to the default color system or initial color chosen by the user.
    Private Sub MenuItemColorDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemColorDefault.Click
        MenuItemForeColor.Checked = False
        MenuItemBackColor.Checked = False
        MenuItemColorDefault.Checked = True
        SaveSetting("Sneaker", "Startup", "ForeColor", "0")
        SaveSetting("Sneaker", "Startup", "BackColor", "0")
    End Sub


    'The following sub allows the user to quit only if s/he knows the correct password.
    Private Sub MenuItemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemExit.Click
        Dim Password As String
        Password = InputBox("Enter password to quit", "USER CHECK")
        If Password = "741852" Then Me.Close() Else MsgBox("Password incorrect.")
    End Sub


    'The following allows the user to change the foreground color of the form.
    'It checks to see if the user has changed the default color setting before.
    'If so, the RGB value of the background color is recorded.
    'The form foreground is then changed to the selected foreground color 
    'and the RGB value of that color is also recorded.
    Private Sub MenuItemForeColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemForeColor.Click
        ' The colour not being picked is filled with the system default so the timer never paints
        ' with 0. If the dialog is cancelled this value stays only in memory, and Default stays
        ' checked, so it has no effect.
        If iBackColor = 0 Then iBackColor = Control.DefaultBackColor.ToArgb()
        With ColorDialogSneaker
            If .ShowDialog() = DialogResult.Cancel Then Exit Sub
            iForeColor = .Color.ToArgb()
        End With
        MenuItemForeColor.Checked = True
        MenuItemColorDefault.Checked = False
        ' Both colours are saved so that on the next start Load sees both as non-zero.
        SaveSetting("Sneaker", "Startup", "ForeColor", iForeColor)
        SaveSetting("Sneaker", "Startup", "BackColor", iBackColor)
    End Sub


    'The following allows the user to change the background color of the form.
    'It checks to see if the user has changed the default color setting before.
    'If so, the RGB value of the foreground color is recorded.
    'The form background is then changed to the selected background color 
    'and the RGB value of that color is also recorded.
    Private Sub MenuItemBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemBackColor.Click
        ' Same rule as in the fore colour handler, with the roles swapped.
        If iForeColor = 0 Then iForeColor = Control.DefaultForeColor.ToArgb()
        With ColorDialogSneaker
            If .ShowDialog() = DialogResult.Cancel Then Exit Sub
            iBackColor = .Color.ToArgb()
        End With
        MenuItemBackColor.Checked = True
        MenuItemColorDefault.Checked = False
        SaveSetting("Sneaker", "Startup", "BackColor", iBackColor)
        SaveSetting("Sneaker", "Startup", "ForeColor", iForeColor)
    End Sub
End Class
