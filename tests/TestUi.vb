''' <summary>
''' Answers the message boxes that the program's own code opens while a test runs: a Windows Forms
''' timer on the test's thread clicks the button with the given text in each dialog that appears.
''' </summary>
Public Class DialogAnswerer
    Implements IDisposable

    Private WithEvents Timer As New Timer With {.Interval = 100}
    Private ReadOnly answer As String
    Private ReadOnly ownForms As New List(Of Form)
    Public ReadOnly Texts As New List(Of String)

    Public Sub New(ByVal buttonText As String)
        answer = buttonText
        For Each f As Form In Application.OpenForms
            ownForms.Add(f)
        Next
        Timer.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
        Dim open As New List(Of Form)
        For Each f As Form In Application.OpenForms
            open.Add(f)
        Next
        For Each f As Form In open
            If ownForms.Contains(f) OrElse Not f.Modal Then Continue For
            Texts.Add(String.Join(" ", AllTexts(f)))
            Dim button As Button = FindButton(f)
            If button IsNot Nothing Then button.PerformClick() Else f.Close()
        Next
    End Sub

    Private Function FindButton(ByVal parent As Control) As Button
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = answer Then Return c
            Dim inner As Button = FindButton(c)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Private Shared Function AllTexts(ByVal parent As Control) As List(Of String)
        Dim result As New List(Of String) From {parent.Text}
        For Each c As Control In parent.Controls
            result.AddRange(AllTexts(c))
        Next
        Return result
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Stop()
        Timer.Dispose()
    End Sub
End Class
