Imports System.IO
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' One test per job, each through the form as the program shows it. Click To Exit runs End, which
' ends the process, so it has no test here.
Public Class JobTests
    <Fact>
    Public Sub StartShowsVersion()
        ' Constructing the driver shows the form and pumps messages once, so the title and label
        ' are read from a form already on screen; Using disposes the form and deletes the temp
        ' folder afterwards.
        Using d As New FormDriver()
            Assert.Equal("Windows Generator", d.Form.Text)
            Assert.Equal("Version 0.06  22JUL22", d.Box("Label16").Text)
        End Using
    End Sub

    <Fact>
    Public Sub GenerateWritesScript()
        Using d As New FormDriver()
            ' These values feed the sizes asserted below, and CheckBox2 is what adds the collar
            ' cube, which CollarOnlyWhenChecked shows missing when it is left unchecked.
            d.Box("TextBox1").Text = "2"
            d.Box("TextBox2").Text = "2"
            CType(d.Box("CheckBox2"), CheckBox).Checked = True
            ' A count of one means only the save dialog opened and took w.scad inside the temp
            ' folder; an error message box would have added a caption.
            Assert.Equal(1, d.Click("Button2", "w.scad").Count)
            Dim script = File.ReadAllText(Path.Combine(d.Folder, "w.scad"))
            ' Collar 0.3 past a 10 by 15 opening; units 4.25 wide from the 0.75 frame; two
            ' 6.25 high sashes, the second lifted 0.5; one mullion 1.175 into a 1.75 wide pane.
            Assert.Contains("cube([10.6, 15.6, 0.3]);", script)
            ' Each position is matched together with the cube on the next line, joined by CRLF, so
            ' the script must keep Windows line endings even under Mono.
            Assert.Contains("translate ([5.00, 0.75, 0])" & vbCrLf & "cube([4.25, 13.50, 2.50]);", script)
            Assert.Contains("translate ([1.25, 7.50, 0.5])" & vbCrLf & "cube([3.25, 6.25, 1.00]);", script)
            Assert.Contains("translate ([2.58, 2.00, 0])", script)
            ' The first sash's 4.75 high opening from 2.00 gets its 0.60 mullion centred, starting at 4.075.
            Assert.Contains("translate ([2.00, 4.08, 0])" & vbCrLf & "cube([1.75, 0.60, 1.20]);", script)
            ' Splitting on the header yields one more piece than there are headers, so subtracting
            ' one counts the sashes drawn: four here.
            Assert.Equal(4, script.Split({"//Drawing the Sash #"}, StringSplitOptions.None).Length - 1)
            Assert.Contains("Process completed", d.Notes())
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesNameValueLines()
        Using d As New FormDriver()
            d.Box("TextBox14").Text = "12.00"
            CType(d.Box("RadioButton3"), RadioButton).Checked = True
            d.Click("Button4", "p.cfg")
            Dim lines = File.ReadAllLines(Path.Combine(d.Folder, "p.cfg"))
            ' The file has one name|value line per saved control, so 24 changes if a saved box is
            ' added to or removed from the form.
            Assert.Equal(24, lines.Length)
            Assert.Contains("TextBox14|12.00", lines)
            Assert.Contains("TextBox1|1", lines)
            Assert.Contains("CheckBox2|Unchecked", lines)
            ' Check boxes are written as Checked or Unchecked and a checked radio button as TRUE;
            ' the next assertion shows Notes is left out and an unchecked radio button writes no
            ' TRUE line.
            Assert.Contains("RadioButton3|TRUE", lines)
            Assert.DoesNotContain(lines, Function(l) l.StartsWith("Notes|") OrElse l = "RadioButton1|TRUE")
            Assert.Equal("Parameters Saved to " & Path.Combine(d.Folder, "p.cfg"), d.Notes())
        End Using
    End Sub

    <Fact>
    Public Sub LoadReadsBoxesBack()
        Using d As New FormDriver()
            ' Only four lines are given, so the remaining boxes keep their start-up values, and
            ' RadioButton4|TRUE must clear RadioButton1, which is checked at start-up.
            File.WriteAllLines(Path.Combine(d.Folder, "p.cfg"), {"TextBox14|12.50", "TextBox2|2", "CheckBox2|Checked", "RadioButton4|TRUE"})
            d.Click("Button3", "p.cfg")
            Assert.Equal("12.50", d.Box("TextBox14").Text)
            Assert.Equal("2", d.Box("TextBox2").Text)
            Assert.True(CType(d.Box("CheckBox2"), CheckBox).Checked)
            Assert.True(CType(d.Box("RadioButton4"), RadioButton).Checked)
            Assert.False(CType(d.Box("RadioButton1"), RadioButton).Checked)
            Assert.Equal("Parameters Reloaded", d.Notes())
        End Using
    End Sub

    <Fact>
    Public Sub RestorePutsStartUpValuesBack()
        Using d As New FormDriver()
            ' Only the form's direct text boxes are gathered, not nested ones, and Notes is left
            ' out because Restore writes its message there.
            Dim boxes = d.Form.Controls.OfType(Of TextBox)().Where(Function(b) b.Name <> "Notes").ToList()
            Dim startUp = boxes.Select(Function(b) b.Text).ToList()
            For Each b In boxes
                b.Text = "9"
            Next
            CType(d.Box("CheckBox2"), CheckBox).Checked = True
            CType(d.Box("RadioButton2"), RadioButton).Checked = True
            ' No file name is passed because Restore is expected to open no dialog for the timer
            ' to answer.
            d.Click("Button5")
            ' Comparing the lists in order checks that every box got back the exact text it had
            ' before all were set to 9.
            Assert.Equal(startUp, boxes.Select(Function(b) b.Text).ToList())
            Assert.False(CType(d.Box("CheckBox2"), CheckBox).Checked)
            Assert.True(CType(d.Box("RadioButton1"), RadioButton).Checked)
            Assert.Equal("Default Parameters Restored", d.Notes())
        End Using
    End Sub
End Class
