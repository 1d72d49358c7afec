Imports System.IO
Imports WindowsGenerator

' Drives a shown Form1 as a user would: its boxes are found by name, its buttons are clicked, and
' the modal boxes a click opens (Mono's file dialogs and message boxes are managed forms) are
' answered from a timer in the same process.
Public Class FormDriver
    Implements IDisposable

    Public ReadOnly Form As New Form1()
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Form.Show()
        Application.DoEvents()
    End Sub

    Public Function Box(name As String) As Control
        Return Form.Controls.Find(name, True)(0)
    End Function

    Public Function Notes() As String
        Return Box("Notes").Text
    End Function

    ' Clicks the button; a file dialog that opens gets fileName in its file-name box and is
    ' accepted, a message box gets OK. Returns the captions of the boxes answered, in the order they opened.
    Public Function Click(button As String, Optional fileName As String = Nothing) As List(Of String)
        Dim answered As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If f Is Form OrElse Not f.Visible Then Continue For
                    Dim controls = All(f)
                    Dim name = controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                    If name IsNot Nothing Then name.Text = Path.Combine(Folder, fileName)
                    answered.Add(f.Text)
                    controls.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open" OrElse b.Text = "OK").PerformClick()
                Next
            End Sub
        timer.Start()
        CType(Box(button), Button).PerformClick()
        timer.Dispose()
        Return answered
    End Function

    Private Shared Function All(parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each c As Control In parent.Controls
            found.Add(c)
            found.AddRange(All(c))
        Next
        Return found
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        Directory.Delete(Folder, True)
    End Sub
End Class
