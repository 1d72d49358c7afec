''' <summary>
''' Turns the numbers typed into the form's text boxes into an OpenSCAD script that draws a window:
''' an optional collar, a frame, a row of hollow window units, sashes stacked inside each unit, and
''' mullion bars across each sash opening. Button2 checks every input into the form-level fields,
''' then asks for a file and writes each solid with PrintLine to file number 1. Button4 and Button3
''' also use file number 1 and the shared OFID path, to save and reload the inputs as name|value
''' lines. Button5 fills in a default set of values, and the Notes box shows the status of each
''' action.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Shown in Label16 when the form loads.
    ''' </summary>
    Dim Version As String = "Version 0.06  22JUL22"
    Public thisdate As Date = Today
    ''' <summary>
    ''' Separates the status lines appended to Notes.
    ''' </summary>
    Public crlf As String = vbCrLf
    Dim SubstrateThickness As Decimal
    ''' <summary>
    ''' Cleared at the start of each Button2 click and set by any failed check; a file is written
    ''' only when it is still False after all checks.
    ''' </summary>
    Dim ErrorFlag As Boolean
    ''' <summary>
    ''' Path from the most recent file dialog, shared by the generate, save and reload handlers.
    ''' </summary>
    Dim OFID As String
    Dim ThisWidth As Decimal
    Dim ThisLength As Decimal
    Dim ThisThickness As Decimal
    Dim ThisHorizontalOffset As Decimal
    Dim InterWindowHorizontalOffset As Decimal
    Dim leftedge As Decimal
    Dim WindowOpeningWidth As Decimal
    Dim WindowOpeningHeight As Decimal
    ''' <summary>
    ''' Used both as the border width of the frame and as the X and Y origin of the first window
    ''' unit, so units begin just inside the frame.
    ''' </summary>
    Dim WindowFrameWidth As Decimal
    Dim WindowFrameHeight As Decimal
    Dim NumberOfWindowUnits As Integer
    Dim NumberOfSashesPerWindow As Integer
    Dim NumberOfHorizontalMullionsPerSash As Integer
    Dim NumberOfVerticalMullionsPerSash As Integer
    Dim WindowFrameThickness As Decimal
    Dim SashThickness As Decimal
    Dim SashWidth As Decimal
    Dim MullionThickness As Decimal
    Dim MullionWidth As Decimal
    Dim UpperPedimentOffset As Decimal
    Dim UpperPedimentHeight As Decimal
    Dim UpperPedimentThickness As Decimal
    Dim LowerPedimentOffset As Decimal
    Dim LowerPedimentHeight As Decimal
    Dim LowerPedimentThickness As Decimal
    ''' <summary>
    ''' Added to the Y position of the first, lowest sash and of its mullions only.
    ''' </summary>
    Dim LowerSashRaisedBy As Decimal
    Dim WallThickness As Decimal
    Dim ThisSashXOrigin As Decimal
    Dim ThisSashYOrigin As Decimal
    Dim ThisSashXSize As Decimal
    Dim ThisSashYSize As Decimal
    Dim IncludeWindowCollar As Boolean
    ''' <summary>
    ''' Set from the radio buttons and written only to the header comment of the script; no geometry
    ''' below depends on it.
    ''' </summary>
    Dim UpperPedimentType As String = "Rectangle"
    Dim ShutterWidth As Decimal
    Dim NumberOfShutterSlats As Integer

    ''' <summary>
    ''' End stops the application at once, without closing any open file.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        End
    End Sub

    ''' <summary>
    ''' Returns 1 for an odd number and 0 for an even one, for example 3 Mod 2 = 1 gives 1; it is
    ''' used to alternate colours between units and between sashes.
    ''' </summary>
    Private Function OddOrEven(num)
        If num Mod 2 = 0 Then
            Return 0
        Else
            Return 1
        End If
    End Function

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click

    End Sub

    Private Sub Label19_Click(sender As Object, e As EventArgs) Handles Label19.Click

    End Sub
    '=========================================
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Every field is checked on each click even after a failure, so several message boxes can
        ' appear, and focus ends on the last failing box. Nothing is written unless every check
        ' passes.
        ErrorFlag = False

        ' Reset so that a click with no radio button checked still reports Rectangle.
        UpperPedimentType = "Rectangle"


        ' ***********************************************************************
        '   Edit the Data Entries into numeric values
        ' ***********************************************************************

        If IsNumeric(TextBox1.Text) = True Then
            ' The text goes through Decimal and then Convert.ToInt32, which rounds to the nearest
            ' integer with halves going to the even value, so 5.4 passes as 5, 2.5 becomes 2, and
            ' the range test is applied to the rounded count.
            NumberOfWindowUnits = Convert.ToInt32(CDec(TextBox1.Text))
            If NumberOfWindowUnits < 1 Or NumberOfWindowUnits > 5 Then
                MsgBox("ERROR: Number of WindoeUnits must be between 1 and 5")
                ErrorFlag = True
                TextBox1.Focus()
            End If
        Else
            MsgBox("ERROR: Number Of Window Units value is not numeric.")
            ErrorFlag = True
            TextBox1.Focus()
        End If

        If IsNumeric(TextBox2.Text) = True Then
            ' CInt rounds the same way, so 1.5 becomes 2 and passes; only 1 or 2 sashes are
            ' accepted.
            NumberOfSashesPerWindow = CInt(TextBox2.Text)
            If NumberOfSashesPerWindow < 1 Or NumberOfSashesPerWindow > 2 Then
                MsgBox("ERROR: Number of shashes per window must be 1 or 2.")
                ErrorFlag = True
                TextBox2.Focus()
            End If
        Else
            MsgBox("ERROR: Number Of Sashes Per Window value is not numeric.")
            ErrorFlag = True
            TextBox2.Focus()
        End If

        ' Only numeric form is checked here and in the following size fields, so zero and negative
        ' values pass.
        If IsNumeric(TextBox3.Text) = True Then
            WindowFrameThickness = CDec(TextBox3.Text)
        Else
            MsgBox("ERROR: Window Frame Thickness value is not numeric.")
            ErrorFlag = True
            TextBox3.Focus()
        End If

        If IsNumeric(TextBox4.Text) = True Then
            SashThickness = CDec(TextBox4.Text)
        Else
            MsgBox("ERROR: Sash Thickness value is not numeric.")
            ErrorFlag = True
            TextBox4.Focus()
        End If

        If IsNumeric(TextBox5.Text) = True Then
            UpperPedimentOffset = CDec(TextBox5.Text)
        Else
            MsgBox("ERROR: Upper Pediment Offset value is not numeric.")
            ErrorFlag = True
            TextBox5.Focus()
        End If

        If IsNumeric(TextBox6.Text) = True Then
            MullionWidth = CDec(TextBox6.Text)
        Else
            MsgBox("ERROR: Mullion Width value is not numeric.")
            ErrorFlag = True
            TextBox6.Focus()
        End If

        If IsNumeric(TextBox7.Text) = True Then
            ' The mullion counts get only a numeric check; a count of 0 means no mullions of that
            ' direction are drawn.
            NumberOfHorizontalMullionsPerSash = CInt(TextBox7.Text)
        Else
            MsgBox("ERROR: Number Of Horizontal Mullions Per Sash value is not numeric.")
            ErrorFlag = True
            TextBox7.Focus()
        End If

        If IsNumeric(TextBox8.Text) = True Then
            NumberOfVerticalMullionsPerSash = CInt(TextBox8.Text)
        Else
            MsgBox("Number of Vertical Mullions Per Sash is cot numeric")
            ErrorFlag = True
            TextBox8.Focus()
        End If

        If IsNumeric(TextBox9.Text) = True Then
            WindowOpeningHeight = CDec(TextBox9.Text)
        Else
            MsgBox("Window Opening Height is out of range of 1-3")
            ErrorFlag = True
            TextBox9.Focus()
        End If

        If IsNumeric(TextBox10.Text) = True Then
            UpperPedimentHeight = CDec(TextBox10.Text)
        Else
            MsgBox("ERROR: Upper Pediment Height value is not numeric.")
            ErrorFlag = True
            TextBox10.Focus()
        End If

        If IsNumeric(TextBox11.Text) = True Then
            LowerPedimentOffset = CDec(TextBox11.Text)
        Else
            MsgBox("ERROR: Lower Pediment Offset value is not numeric.")
            ErrorFlag = True
            TextBox11.Focus()
        End If

        If IsNumeric(TextBox12.Text) = True Then
            MullionThickness = CDec(TextBox12.Text)
        Else
            MsgBox("ERROR: Mullion Thickness value is not numeric.")
            ErrorFlag = True
            TextBox12.Focus()
        End If


        If IsNumeric(TextBox13.Text) = True Then
            LowerPedimentHeight = CDec(TextBox13.Text)
        Else
            MsgBox("ERROR: Lower Pediment Height value is not numeric.")
            ErrorFlag = True
            TextBox13.Focus()
        End If

        If IsNumeric(TextBox14.Text) = True Then
            WindowOpeningWidth = CDec(TextBox14.Text)
        Else
            MsgBox("ERROR: Window Opening Width value is not numeric.")
            ErrorFlag = True
            TextBox14.Focus()
        End If

        If IsNumeric(TextBox15.Text) = True Then
            UpperPedimentThickness = CDec(TextBox15.Text)
        Else
            MsgBox("ERROR: Upper Pediment Thickness value is not numeric.")
            ErrorFlag = True
            TextBox15.Focus()
        End If

        If IsNumeric(TextBox16.Text) = True Then
            LowerPedimentThickness = CDec(TextBox16.Text)
        Else
            MsgBox("ERROR: Lower Pediment Thickness value is not numeric.")
            ErrorFlag = True
            TextBox16.Focus()
        End If


        If IsNumeric(TextBox17.Text) = True Then
            LowerSashRaisedBy = CDec(TextBox17.Text)
        Else
            MsgBox("ERROR: Lower Sash Raised By value is not numeric.")
            ErrorFlag = True
            TextBox17.Focus()
        End If

        If IsNumeric(TextBox18.Text) = True Then
            WallThickness = CDec(TextBox18.Text)
        Else
            MsgBox("ERROR: Wall Thickness value is not numeric.")
            ErrorFlag = True
            TextBox18.Focus()
        End If

        If IsNumeric(TextBox19.Text) = True Then
            SashWidth = CDec(TextBox19.Text)
        Else
            MsgBox("ERROR: Sash Width value is not numeric.")
            ErrorFlag = True
            TextBox19.Focus()
        End If

        If IsNumeric(TextBox20.Text) = True Then
            WindowFrameWidth = CDec(TextBox20.Text)
        Else
            MsgBox("ERROR: Window Frame Width value is not numeric.")
            ErrorFlag = True
            TextBox20.Focus()
        End If


        ' Geometry of the window units, filled in after validation; UnitFrameInset and
        ' UnitThickness are read from the boxes just below.
        Dim UnitWidth As Decimal
        Dim UnitHorizontalOrigin As Decimal
        Dim UnitVerticalOrigin As Decimal
        Dim UnitFrameInset As Decimal
        Dim UnitThickness As Decimal
        Dim FirstAvailableUnitSpace As Decimal

        ' UnitFrameInset is the width of the border left around each unit's hollow centre, which
        ' also becomes the sash area.
        If IsNumeric(TextBox23.Text) = True Then
            UnitFrameInset = CDec(TextBox23.Text)
        Else
            MsgBox("ERROR: Window Unit Frame Width value is not numeric.")
            ErrorFlag = True
            TextBox23.Focus()
        End If


        Dim SashAreaYOrigin As Decimal


        If IsNumeric(TextBox24.Text) = True Then
            UnitThickness = CDec(TextBox24.Text)
        Else
            MsgBox("ERROR: Window Unit Thickness value is not numeric.")
            ErrorFlag = True
            TextBox24.Focus()
        End If


        ' The check box decides whether the collar block is written before the frame.
        If CheckBox2.Checked = True Then
            IncludeWindowCollar = True
        Else
            IncludeWindowCollar = False
        End If


        ' The tests run in order, so if more than one button were checked the last one tested
        ' would win.
        If RadioButton1.Checked = True Then
            UpperPedimentType = "Rectangle"
        End If
        If RadioButton2.Checked = True Then
            UpperPedimentType = "Triangular"
        End If
        If RadioButton3.Checked = True Then
            UpperPedimentType = "Arched"
        End If
        If RadioButton4.Checked = True Then
            UpperPedimentType = "Colonial"
        End If
        '******************************************************
        Dim IDX As Integer
        Dim IDY As Integer

        Dim TotalSpaceMinusFrameAvailableHorizontalSpace As Decimal

        Dim VerticalMullionSpacing As Decimal
        Dim HorizontalMullionSpacing As Decimal
        Dim LowerSashOffset As Decimal

        ' Z position of the sash and its mullions: 0 for the first sash, 0.5 for later ones.
        Dim RowNumberZOffset As Decimal

        Dim WindowUnitTotalVerticalSpace As Decimal

        '******************* END DECLARATIONS *********************************

        If ErrorFlag = False Then

            ' Notes is cleared before the dialog, so a cancelled dialog leaves it empty.
            Notes.Text = ""
            ' The dialog is shared with Button4, which sets its own options, so each handler sets
            ' every option it relies on.
            SaveFileDialog1.OverwritePrompt = True
            SaveFileDialog1.FileName = "*.SCAD"
            SaveFileDialog1.Filter = "OpenSCAD File | *.SCAD |All Files| *.*"
            SaveFileDialog1.DefaultExt = "SCAD"
            SaveFileDialog1.AddExtension = True
            ' Cancelling the dialog writes nothing.
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                OFID = SaveFileDialog1.FileName
                ' Output mode creates the file or empties an existing one.
                FileOpen(1, OFID, OpenMode.Output)

                ' Each header line starts with // so OpenSCAD reads it as a comment; it records
                ' the inputs used for this script.
                PrintLine(1, "//" + "Processing Windows Generator " + Today() + " " + TimeOfDay())
                PrintLine(1, "//")
                PrintLine(1, "//" + "Window Opening Width = " + CStr(WindowOpeningWidth))
                PrintLine(1, "//" + "Window Opening Height = " + CStr(WindowOpeningHeight))
                PrintLine(1, "//" + "Window Frame Width = " + CStr(WindowFrameWidth))
                PrintLine(1, "//" + "Window Frame Height = " + CStr(WindowFrameHeight))
                PrintLine(1, "//" + "Number Of Window Units = " + CStr(NumberOfWindowUnits))
                PrintLine(1, "//" + "Number of Sashes Per Window = " + CStr(NumberOfSashesPerWindow))
                PrintLine(1, "//" + "Number Of Horizontal Mullions Per Sash = " + CStr(NumberOfHorizontalMullionsPerSash))
                PrintLine(1, "//" + "Number Of Vertical Mullions Per Sash= " + CStr(NumberOfVerticalMullionsPerSash))
                PrintLine(1, "//" + "Mullion Width = " + CStr(MullionWidth))
                PrintLine(1, "//" + "Window Frame Thickness = " + CStr(WindowFrameThickness))
                PrintLine(1, "//" + "Sash Thickness = " + CStr(SashThickness))
                PrintLine(1, "//" + "Mullion Thickness = " + CStr(MullionThickness))
                PrintLine(1, "//" + "Upper Pediment Offset  = " + CStr(UpperPedimentOffset))
                PrintLine(1, "//" + "Upper Pediment Height = " + CStr(UpperPedimentHeight))
                PrintLine(1, "//" + "Upper Pediment Thickness = " + CStr(UpperPedimentThickness))
                PrintLine(1, "//" + "Lower Pediment Offset = " + CStr(LowerPedimentOffset))
                PrintLine(1, "//" + "Lower Pediment Height = " + CStr(LowerPedimentHeight))
                PrintLine(1, "//" + "Lower Pediment Thickness = " + CStr(LowerPedimentThickness))
                PrintLine(1, "//" + "Lower Sash Raised By = " + CStr(LowerSashRaisedBy))
                PrintLine(1, "//" + "Include Window Collar = " + CStr(IncludeWindowCollar))
                PrintLine(1, "//" + "Upper Pediment Type = " + UpperPedimentType)
                PrintLine(1, "//" + "Wall Thickness = " + CStr(WallThickness))
                PrintLine(1, "//" + "Window Unit Thickness = " + CStr(UnitThickness))
                PrintLine(1, "//" + "Shutter Width = " + CStr(ShutterWidth))
                PrintLine(1, "//" + "Number of Shutter Slats = " + CStr(NumberOfShutterSlats))
                PrintLine(1, "//")

                'DRAW A WINDOW COLLAR'
                Dim CollarOverhang As Decimal
                CollarOverhang = 0

                ' The collar is a 0.3 deep plate reaching 0.3 beyond the opening on every side,
                ' minus a block the size of the opening; with a 10 by 15 opening the plate runs
                ' from -0.3 to 10.3 across and -0.3 to 15.3 up.
                If IncludeWindowCollar = True Then

                    PrintLine(1, "//" + "Printing Window Collar")
                    PrintLine(1, "//")
                    'DETERMINE THE OVERHANG TO BE ON EACH EDGE'
                    CollarOverhang = -0.03

                    PrintLine(1, "difference ()")
                    PrintLine(1, "{")

                    PrintLine(1, "translate ([" + CStr(-0.3) + ", " + CStr(-0.3) + ",0])")
                    PrintLine(1, "cube([" + CStr(WindowOpeningWidth + 0.6) + ", " + CStr(WindowOpeningHeight + 0.6) + ", 0.3]);  ")

                    PrintLine(1, "translate ([0, 0, 0])")
                    ' The cut-out block is WallThickness deep, so it goes right through the 0.3
                    ' plate whenever WallThickness is at least 0.3.
                    PrintLine(1, "cube([" + CStr(WindowOpeningWidth) + ", " + CStr(WindowOpeningHeight) + ", " + CStr(WallThickness) + "]);")
                    PrintLine(1, "}")

                    ' SET VALUES FOR DOING THE WINDOW UNITS
                    CollarOverhang = 0
                Else
                    CollarOverhang = 0
                End If

                ' A frame width of 0.01 or less skips the frame altogether.
                If WindowFrameWidth > 0.01 Then

                    PrintLine(1, "")
                    PrintLine(1, "//")
                    PrintLine(1, "//Printing Window Frame")
                    PrintLine(1, "//")
                    'PRINT THE FRAME AS ONE PREMEABLE UNIT THAT RE=PRESENTS THE WALLS OF AN OPENING'
                    PrintLine(1, "difference ()")
                    PrintLine(1, "{")
                    PrintLine(1, "translate ([0, 0, 0])")
                    ' The frame is the whole opening minus a block inset by WindowFrameWidth on
                    ' every side; with the defaults (10 by 15, width 0.75) the hole is 8.5 by 13.5
                    ' starting at 0.75, 0.75, and the depth is 3.
                    PrintLine(1, "cube([" + CStr(WindowOpeningWidth) + ", " + CStr(WindowOpeningHeight) + ", " + CStr(WindowFrameThickness) + "]);  ")
                    PrintLine(1, "translate ([" + CStr(WindowFrameWidth) + ", " + CStr(WindowFrameWidth) + ", 0])")
                    PrintLine(1, "cube([" + CStr(WindowOpeningWidth - 2 * WindowFrameWidth) + ", " + CStr(WindowOpeningHeight - 2 * WindowFrameWidth) + ", " + CStr(WindowFrameThickness) + "]);")
                    PrintLine(1, "}")

                End If

                ' *******************************************************************************
                '   THIS HAS CORRECTLY SET THE WINDOW FRAME
                ' *******************************************************************************
                ' START DRAWING THE WINDOW UNITS
                ' *******************************************************************************

                'SET THE LEFT BOUNDARY FOR THE WINDOW UNIT  AND SEPARATION
                UnitHorizontalOrigin = WindowFrameWidth
                ' Units start at the inner corner of the frame.
                UnitVerticalOrigin = WindowFrameWidth

                ' The width inside the frame is split evenly among the units; with the defaults 10
                ' - 2 * 0.75 = 8.5, so one unit is 8.5 wide and two would be 4.25 each.
                TotalSpaceMinusFrameAvailableHorizontalSpace = WindowOpeningWidth - 2 * WindowFrameWidth
                UnitWidth = TotalSpaceMinusFrameAvailableHorizontalSpace / NumberOfWindowUnits
                WindowUnitTotalVerticalSpace = WindowOpeningHeight - 2 * WindowFrameWidth
                ' Starts one unit width to the left of the frame edge, because the loop adds
                ' UnitWidth before drawing; with two 4.25 units it begins at -3.5, so unit 1 lands
                ' at 0.75 and unit 2 at 5.0.
                FirstAvailableUnitSpace = WindowFrameWidth - UnitWidth

                PrintLine(1, "")
                PrintLine(1, "//" + "Drawing the Window Units")
                PrintLine(1, "")

                ' Validation already keeps the unit count between 1 and 5 by this point.
                If NumberOfWindowUnits > 0 Then

                    For IDX = 1 To NumberOfWindowUnits

                        FirstAvailableUnitSpace = FirstAvailableUnitSpace + UnitWidth
                        'FOR EACH WINDOW' YOU MUST DRAW THE SASHES'
                        '******************************************************

                        PrintLine(1, "")
                        PrintLine(1, "//" + "Drawing the Window Unit #" + CStr(IDX))
                        PrintLine(1, "")
                        PrintLine(1, "difference ()")
                        PrintLine(1, "{")

                        ' Odd-numbered units are green and even-numbered ones blue in the preview.
                        If OddOrEven(IDX) = 1 Then
                            PrintLine(1, "color([0,1,0])")
                        Else
                            PrintLine(1, "color([0,0,1])")
                        End If

                        ' Each unit is a hollow rectangle: the outer block minus one inset by
                        ' UnitFrameInset. The defaults give 8.5 by 13.5 outside and 7.5 by 12.5
                        ' inside.
                        PrintLine(1, "translate ([" + CStr(FirstAvailableUnitSpace) + ", " + CStr(UnitVerticalOrigin) + ", 0])")
                        PrintLine(1, "cube([" + CStr(UnitWidth) + ", " + CStr(WindowUnitTotalVerticalSpace) + ", " + CStr(UnitThickness) + "]);  ")
                        ' The inner cut uses the same depth as the outer block, so the unit's
                        ' centre is an open hole.
                        PrintLine(1, "translate ([" + CStr(FirstAvailableUnitSpace + UnitFrameInset) + ", " + CStr(UnitVerticalOrigin + UnitFrameInset) + ", 0])")
                        PrintLine(1, "cube([" + CStr(UnitWidth - 2 * UnitFrameInset) + ", " + CStr((WindowOpeningHeight - 2 * WindowFrameWidth) - 2 * UnitFrameInset) + ", " + CStr(UnitThickness) + "]);")

                        PrintLine(1, "}")

                        ' The sash area is exactly the hole cut in the unit; with the defaults it
                        ' is 7.5 wide and 12.5 tall, starting at 1.25, 1.25.
                        ThisSashXOrigin = FirstAvailableUnitSpace + UnitFrameInset
                        SashAreaYOrigin = UnitVerticalOrigin + UnitFrameInset
                        ThisSashXSize = UnitWidth - 2 * UnitFrameInset
                        ThisSashYSize = (WindowOpeningHeight - 2 * WindowFrameWidth) - 2 * UnitFrameInset

                        ' The sash area's height is shared evenly among the sashes: 12.5 for one
                        ' sash, 6.25 each for two.
                        ThisSashYSize = ThisSashYSize / NumberOfSashesPerWindow

                        LowerSashOffset = LowerSashRaisedBy

                        If NumberOfSashesPerWindow > 0 Then
                            For IDY = 1 To NumberOfSashesPerWindow

                                ' Sash 1 is the lowest and takes the raise at Z 0; later sashes
                                ' drop the raise and sit 0.5 further along Z, a fixed step that
                                ' does not depend on SashThickness.
                                If IDY > 1 Then
                                    LowerSashOffset = 0
                                    RowNumberZOffset = 0.5D
                                Else
                                    LowerSashOffset = LowerSashRaisedBy
                                    RowNumberZOffset = 0
                                End If

                                PrintLine(1, "")
                                PrintLine(1, "//" + "Drawing the Sash #" + CStr(IDY) + " For Window Unit #" + CStr(IDX))
                                PrintLine(1, "")
                                ' SASHES ARE MADE IN PAIRS (upper and lower, or right and left'
                                PrintLine(1, "difference ()")
                                PrintLine(1, "{")

                                ' Sashes alternate cyan and magenta, so the two sashes of a unit
                                ' can be told apart in the preview.
                                If OddOrEven(IDY) = 1 Then
                                    PrintLine(1, "color([0,1,1])")
                                Else
                                    PrintLine(1, "color([1,0,1])")
                                End If

                                ' Sash IDY starts (IDY - 1) sash heights above the bottom of the
                                ' sash area; with the defaults and two sashes, sash 2 starts at
                                ' 1.25 + 6.25 = 7.5.
                                PrintLine(1, "translate ([" + CStr(ThisSashXOrigin) + ", " + CStr(SashAreaYOrigin + (IDY - 1) * ThisSashYSize + LowerSashOffset) + ", " + CStr(RowNumberZOffset) + "])")
                                PrintLine(1, "cube([" + CStr(ThisSashXSize) + ", " + CStr(ThisSashYSize) + ", " + CStr(SashThickness) + "]);  ")
                                ' The inner cut is inset by SashWidth on every side, so the sash
                                ' is a border of that width; with the defaults and one sash the
                                ' outer 7.5 by 12.5 leaves a hole of 6.0 by 11.0.
                                ' FirstAvailableUnitSpace + UnitFrameInset here equals
                                ' ThisSashXOrigin.
                                PrintLine(1, "translate ([" + CStr(FirstAvailableUnitSpace + UnitFrameInset + SashWidth) + ", " + CStr(SashAreaYOrigin + SashWidth + (IDY - 1) * ThisSashYSize + LowerSashOffset) + ", " + CStr(RowNumberZOffset) + "])")
                                PrintLine(1, "cube([" + CStr(ThisSashXSize - 2 * SashWidth) + ", " + CStr(ThisSashYSize - 2 * SashWidth) + ", " + CStr(SashThickness) + "]); ")
                                PrintLine(1, "}")

                                ' ------------------------------------------------------------------------------------------------------------------------------------------------
                                'Identify the sash origin and dimentions ar equired for the opening in which the sash resides, and the mullion origins that it is desired to draw
                                ' Identify the origin location of the previously drawn lower sash

                                Dim ThisSashOpeningXOrigin As Decimal
                                Dim ThisSashOpeningYOrigin As Decimal
                                Dim ThisSashOpeningXSize As Decimal
                                Dim ThisSashOpeningYSize As Decimal

                                ' The opening is the hole inside the sash border; its Y origin
                                ' leaves out the raise, which is added when each mullion is
                                ' printed.
                                ThisSashOpeningXOrigin = FirstAvailableUnitSpace + UnitFrameInset + SashWidth
                                ThisSashOpeningYOrigin = SashAreaYOrigin + SashWidth + (IDY - 1) * ThisSashYSize

                                ThisSashOpeningXSize = ThisSashXSize - 2 * SashWidth
                                ThisSashOpeningYSize = ThisSashYSize - 2 * SashWidth

                                ' Each step moves from one mullion's left edge to the next: the
                                ' opening minus all mullion widths, split into count + 1 equal
                                ' panes, plus one mullion width. With the defaults, (6.0 - 0.6) /
                                ' 2 + 0.6 = 3.3.
                                VerticalMullionSpacing = (ThisSashOpeningXSize - NumberOfVerticalMullionsPerSash * MullionWidth) / (NumberOfVerticalMullionsPerSash + 1) + MullionWidth
                                ' Same rule vertically; with the defaults, (11.0 - 0.6) / 2 + 0.6
                                ' = 5.8, so the single bar runs from 7.2 to 7.8 and leaves two 5.2
                                ' panes between 2.0 and 13.0.
                                HorizontalMullionSpacing = (ThisSashOpeningYSize - NumberOfHorizontalMullionsPerSash * MullionWidth) / (NumberOfHorizontalMullionsPerSash + 1) + MullionWidth

                                Dim ThisMullionXOrigin As Decimal
                                Dim ThisMullionYOrigin As Decimal
                                ' LowerSashRaiseFactor is a 1 or 0 multiplier on
                                ' LowerSashRaisedBy in the horizontal mullion Y below, so only the
                                ' first sash's horizontal mullions follow the raise.
                                Dim LowerSashRaiseFactor As Integer = 1

                                ' Every sash starts its horizontal mullion steps one mullion width
                                ' below the opening, so the first step ends at the top of the first pane.
                                ThisMullionYOrigin = ThisSashOpeningYOrigin - MullionWidth
                                ' Sashes after the first get a factor of 0, so their horizontal
                                ' mullions ignore the raise.
                                If IDY > 1 Then
                                    LowerSashRaiseFactor = 0
                                End If
                                ' Restored to the full raise because the factor, not this offset,
                                ' now decides whether the raise applies.
                                LowerSashOffset = LowerSashRaisedBy

                                ' Mullions are written outside any difference block, so each one
                                ' is a separate solid laid across the sash opening at the sash's Z
                                ' position.
                                If NumberOfHorizontalMullionsPerSash > 0 Then
                                    PrintLine(1, "")
                                    PrintLine(1, "//" + "Drawing the Horizontal Mullions")
                                    PrintLine(1, "")

                                    'Drawing horizontal mullions

                                    For idh = 1 To NumberOfHorizontalMullionsPerSash
                                        ThisMullionYOrigin = ThisMullionYOrigin + HorizontalMullionSpacing
                                        ' Format with "STANDARD" prints at least two decimals, so
                                        ' 7.2 appears as 7.20, while the other values go through
                                        ' CStr.
                                        PrintLine(1, "translate ([" + CStr(ThisSashOpeningXOrigin) + ", " + Format(ThisMullionYOrigin + LowerSashOffset * LowerSashRaiseFactor, "STANDARD") + ", " + CStr(RowNumberZOffset) + "])")
                                        PrintLine(1, "cube([" + CStr(ThisSashOpeningXSize) + ", " + CStr(MullionWidth) + ", " + CStr(MullionThickness) + "]);")
                                    Next idh

                                End If

                                ' The vertical mullions follow the same rule: raised for the first
                                ' sash, not for later ones.
                                LowerSashOffset = LowerSashRaisedBy
                                If IDY > 1 Then LowerSashOffset = 0

                                ' Starts one mullion width left of the opening so that the first
                                ' step leaves a full pane; with the defaults the opening begins at
                                ' 2.0, so the mullion sits at 2.0 - 0.6 + 3.3 = 4.7, with 2.7
                                ' panes on each side of it up to 8.0.
                                ThisMullionXOrigin = ThisSashOpeningXOrigin - MullionWidth

                                If NumberOfVerticalMullionsPerSash > 0 Then
                                    PrintLine(1, "")
                                    PrintLine(1, "//" + "Drawing the Vertical Mullions")
                                    PrintLine(1, "")

                                    'Drawing vertical mullion

                                    For idverticalmullion = 1 To NumberOfVerticalMullionsPerSash
                                        ThisMullionXOrigin = ThisMullionXOrigin + VerticalMullionSpacing
                                        ' Each vertical mullion spans the full opening height from
                                        ' the bottom of the (possibly raised) opening.
                                        PrintLine(1, "translate ([" + Format(ThisMullionXOrigin, "STANDARD") + ", " + CStr(ThisSashOpeningYOrigin + LowerSashOffset) + ", " + CStr(RowNumberZOffset) + "])")
                                        PrintLine(1, "cube([" + CStr(MullionWidth) + ", " + CStr(ThisSashOpeningYSize) + ", " + CStr(MullionThickness) + "]);")

                                    Next idverticalmullion
                                    LowerSashOffset = 0

                                End If


                            Next IDY
                        End If
                    Next IDX

                End If

                PrintLine(1, "//")

                ' The file is closed only after every unit, sash and mullion has been written, and
                ' then Notes reports completion.
                FileClose(1)
                Notes.Text = Notes.Text + crlf + "Process completed" + crlf
            End If
        Else
            ' Appended when any check failed; the message boxes have already shown which fields
            ' failed.
            Notes.Text = Notes.Text + crlf + "Process Aborted due to data entry errors" + crlf
        End If



    End Sub

    Private Sub TextBox21_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged

    End Sub

    Private Sub TextBox24_TextChanged(sender As Object, e As EventArgs) Handles TextBox24.TextChanged

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged

    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' Puts the version string on the form as it opens.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label16.Text = Version
    End Sub

    Private Sub Label16_Click(sender As Object, e As EventArgs) Handles Label16.Click

    End Sub

    ''' <summary>
    ''' Writes each text box except Notes as Name|Text, each check box as Name|Checked or
    ''' Name|Unchecked, and a line for whichever radio button is checked, in the format Button3
    ''' reads.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim outnum As String

        ' Overwriting is not prompted, so an existing configuration file of the same name is
        ' replaced without asking.
        SaveFileDialog1.OverwritePrompt = False
        SaveFileDialog1.FileName = "*.cfg"
        SaveFileDialog1.Filter = "Configuration File | *.CFG |All Files| *.*"
        SaveFileDialog1.DefaultExt = "CFG"
        SaveFileDialog1.AddExtension = True
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            OFID = SaveFileDialog1.FileName
            FileOpen(1, OFID, OpenMode.Output)
            Notes.Text = ""
            ' Me.Controls lists only controls placed directly on the form, so controls inside a
            ' container are not written.
            For Each c As TextBox In Me.Controls.OfType(Of TextBox)()
                If c.Name <> "Notes" Then
                    outnum = c.Text
                    ' An empty box is stored as NULL so that the line still has a value after the
                    ' bar; Button3 puts that text back into the box as it stands.
                    If Len(outnum) = 0 Then outnum = "NULL"
                    PrintLine(1, c.Name + "|" + outnum)
                End If
            Next

            For Each c As CheckBox In Me.Controls.OfType(Of CheckBox)()
                If c.Checked = True Then
                    outnum = "Checked"
                Else
                    outnum = "Unchecked"
                End If
                PrintLine(1, c.Name + "|" + outnum)
            Next

            ' Only the checked radio button produces a line; unchecked ones are left out.
            If RadioButton1.Checked = True Then
                PrintLine(1, "RadioButton1|TRUE")
            End If
            If RadioButton2.Checked = True Then
                PrintLine(1, "RadioButton2|TRUE")
            End If
            If RadioButton3.Checked = True Then
                PrintLine(1, "RadioButton3|TRUE")
            End If
            If RadioButton4.Checked = True Then
                PrintLine(1, "RadioButton4|TRUE")
            End If

            Notes.Text = "Parameters Saved to " + OFID
            FileClose(1)

        End If
    End Sub

    ''' <summary>
    ''' Reads name|value lines and pushes each value into the control of that name; lines naming no
    ''' known control change nothing.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim ipbuff As String = ""
        Dim thiscontrol As String = ""
        Dim thisval As String = ""
        Dim searchchar As String = "|"
        Dim tbname As String = ""
        Dim searchcount As Integer

        OpenFileDialog1.FileName = "*.CFG"
        SaveFileDialog1.Filter = "Configuration File | *.CFG |All Files| *.*"
        SaveFileDialog1.DefaultExt = "CFG"
        SaveFileDialog1.AddExtension = True

        ' The dialog result is not tested; loading goes ahead only if the chosen name exists as a
        ' file.
        OpenFileDialog1.ShowDialog()
        OFID = OpenFileDialog1.FileName

        If My.Computer.FileSystem.FileExists(OFID) = True Then
            FileOpen(1, OFID, OpenMode.Input)
            While Not EOF(1)
                ' Input reads the next field from file 1 into ipbuff.
                Input(1, ipbuff)
                ' Splits at the first bar: "TextBox1|1" gives "TextBox1" and "1", and the value
                ' takes up to 999 characters after the bar.
                searchcount = InStr(ipbuff, searchchar)
                If searchcount > 0 Then
                    thiscontrol = Mid(ipbuff, 1, searchcount - 1)
                    thisval = Mid(ipbuff, searchcount + 1, 999)

                Else
                    ' For a line with no bar, thiscontrol and thisval keep the previous line's
                    ' values, so the matching below applies that earlier value again.
                    MsgBox("Illegal Configuration Input Line" & ipbuff)
                End If

                ' The prefix test limits the search to text box names, and the loop then needs an
                ' exact name match.
                If Mid(thiscontrol, 1, 7) = "TextBox" Then
                    For Each c As TextBox In Me.Controls.OfType(Of TextBox)()
                        tbname = c.Name
                        If tbname = thiscontrol Then
                            c.Text = thisval
                        End If
                    Next
                End If

                If Mid(thiscontrol, 1, 8) = "CheckBox" Then
                    For Each c As CheckBox In Me.Controls.OfType(Of CheckBox)()
                        tbname = c.Name
                        If tbname = thiscontrol Then
                            ' Any value other than Checked or Unchecked leaves the box as it was.
                            If thisval = "Checked" Then
                                c.Checked = True
                            End If
                            If thisval = "Unchecked" Then
                                c.Checked = False
                            End If
                        End If
                    Next
                End If
                ' Checking one radio button clears the others in the same container, so the last
                ' TRUE line read decides the pediment type.
                If thiscontrol = "RadioButton1" Then
                    If thisval = "TRUE" Then
                        RadioButton1.Checked = True
                    End If
                End If

                If thiscontrol = "RadioButton2" Then
                    If thisval = "TRUE" Then
                        RadioButton2.Checked = True
                    End If
                End If
                If thiscontrol = "RadioButton3" Then
                    If thisval = "TRUE" Then
                        RadioButton3.Checked = True
                    End If
                End If
                If thiscontrol = "RadioButton4" Then
                    If thisval = "TRUE" Then
                        RadioButton4.Checked = True
                    End If
                End If


                ' Set on every line read, so the message stands once the file has been read.
                Notes.Text = "Parameters Reloaded"
            End While

            FileClose(1)

        End If
    End Sub

    Private Sub Notes_TextChanged(sender As Object, e As EventArgs) Handles Notes.TextChanged

    End Sub

    ''' <summary>
    ''' These defaults are the values behind the worked examples in Button2: a 10 by 15 opening with
    ''' a 0.75 frame, one unit, one sash and one mullion each way.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        TextBox14.Text = "10.00"
        TextBox9.Text = "15.00"
        TextBox1.Text = "1"
        TextBox2.Text = "1"
        TextBox3.Text = "3.00"
        TextBox4.Text = "1.00"
        TextBox5.Text = "1.00"
        TextBox6.Text = "0.60"
        TextBox7.Text = "1"
        TextBox8.Text = "1"
        TextBox10.Text = "1.00"
        TextBox11.Text = "1.00"
        TextBox12.Text = "1.20"
        TextBox13.Text = "1.00"
        TextBox15.Text = "2.00"
        TextBox16.Text = "1.50"
        TextBox17.Text = "0.00"
        TextBox18.Text = "2.00"
        TextBox19.Text = "0.75"
        TextBox20.Text = "0.75"
        TextBox23.Text = "0.50"
        TextBox24.Text = "2.50"

        ' Defaults also switch the collar off and select the rectangular pediment.
        CheckBox2.Checked = False
        RadioButton1.Checked = True
        RadioButton2.Checked = False
        RadioButton3.Checked = False
        RadioButton4.Checked = False

        Notes.Text = "Default Parameters Restored"
    End Sub


    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged

    End Sub

    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label15_Click(sender As Object, e As EventArgs) Handles Label15.Click

    End Sub

    Private Sub TextBox10_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged

    End Sub
End Class
