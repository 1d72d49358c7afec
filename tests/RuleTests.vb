Imports System.IO
Imports Xunit

' The rules the jobs rest on: the checks before a script is written, the collar switch, and how
' saved and loaded lines are read.
Public Class RuleTests
    <Theory>
    <InlineData("TextBox9", "abc")>
    <InlineData("TextBox1", "6")>
    <InlineData("TextBox2", "0")>
    Public Sub BadBoxWritesNoFile(box As String, value As String)
        Using d As New FormDriver()
            ' Each case puts a single bad value in one box: text that is not a number, a count of
            ' 6, or a count of zero.
            d.Box(box).Text = value
            Dim answered = d.Click("Button2", "w.scad")
            ' One box is answered and no file appears, so the checks stop the run before anything
            ' is written to the folder.
            Assert.Equal(1, answered.Count)
            Assert.Empty(Directory.GetFiles(d.Folder))
            Assert.Contains("Process Aborted due to data entry errors", d.Notes())
        End Using
    End Sub

    <Fact>
    Public Sub CollarOnlyWhenChecked()
        Using d As New FormDriver()
            ' CheckBox2 is left at its start-up state, unchecked, so the script carries the frame
            ' but no collar.
            d.Click("Button2", "w.scad")
            Dim script = File.ReadAllText(Path.Combine(d.Folder, "w.scad"))
            Assert.DoesNotContain("Printing Window Collar", script)
            Assert.Contains("//Printing Window Frame", script)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyBoxSavedAsNull()
        Using d As New FormDriver()
            ' An emptied text box is written as the word NULL, not as nothing after the bar.
            d.Box("TextBox5").Text = ""
            d.Click("Button4", "p.cfg")
            Assert.Contains("TextBox5|NULL", File.ReadAllLines(Path.Combine(d.Folder, "p.cfg")))
        End Using
    End Sub

    <Fact>
    Public Sub LoadIgnoresUnknownNamesAndOtherCheckValues()
        Using d As New FormDriver()
            CType(d.Box("CheckBox2"), CheckBox).Checked = True
            ' TextBox99 names no control and Yes is neither Checked nor Unchecked; both are passed
            ' over while the later TextBox1 line still loads, so reading goes on past them.
            File.WriteAllLines(Path.Combine(d.Folder, "p.cfg"), {"TextBox99|7", "CheckBox2|Yes", "TextBox1|4"})
            d.Click("Button3", "p.cfg")
            Assert.True(CType(d.Box("CheckBox2"), CheckBox).Checked)
            Assert.Equal("4", d.Box("TextBox1").Text)
        End Using
    End Sub
End Class
