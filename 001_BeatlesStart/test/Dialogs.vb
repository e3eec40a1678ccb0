Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Answers the modal windows that open while a test acts on a form: each message box is closed and
''' its text kept, and the save dialog is given a file name and accepted, or cancelled when no name is
''' given, as a user would.
''' </summary>
Public Module Dialogs

    Public Function Answer(action As Action, Optional saveAs As String = Nothing) As List(Of String)
        Dim shown As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    If open.GetType().Name = "MessageBoxForm" Then
                        shown.Add(CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)))
                        open.Close()
                        Return
                    ElseIf open.GetType().Name = "DialogForm" Then
                        If saveAs IsNot Nothing Then open.Controls.OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = saveAs
                        CType(If(saveAs Is Nothing, open.CancelButton, open.AcceptButton), Button).PerformClick()
                        Return
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return shown
    End Function

    ''' <summary>Finds a control of the form by the name the designer gave it.</summary>
    Public Function Find(Of T As Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function
End Module
