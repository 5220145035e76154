' Stands in for the code that the Windows XAML compiler generates from the .xaml files.
Imports Windows.UI.Xaml.Controls

Partial Class App
    Shared Sub Main()
        ' Calls OnLaunched directly instead of starting the platform's application loop.
        Call New App().OnLaunched(New Windows.ApplicationModel.Activation.LaunchActivatedEventArgs)
    End Sub

    Private Sub InitializeComponent()
    End Sub
End Class

Partial Class MainPage
    Friend WithEvents nameTextBox, addressTextBox, jobTextBox As New TextBox
    Friend WithEvents okButton As New Button
    Friend WithEvents myFrame As New Frame With {.Visibility = Windows.UI.Xaml.Visibility.Collapsed}
    Friend WithEvents backButton As New Button With {.IsEnabled = False}

    Private Sub InitializeComponent()
    End Sub
End Class

Partial Class GetParametersPage
    Friend WithEvents infoTextBlock As New TextBlock

    Private Sub InitializeComponent()
    End Sub
End Class
