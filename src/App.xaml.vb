Imports Windows.UI.Xaml

''' <summary>
''' MainPage を表示するアプリ
''' </summary>
NotInheritable Class App
    Inherits Application

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Builds a new Frame, navigates it to MainPage with no parameter, and only then makes that
    ''' frame the window content and activates it.
    ''' </summary>
    Protected Overrides Sub OnLaunched(e As Windows.ApplicationModel.Activation.LaunchActivatedEventArgs)
        Dim rootFrame As New Controls.Frame
        rootFrame.Navigate(GetType(MainPage))
        Window.Current.Content = rootFrame
        Window.Current.Activate()
    End Sub
End Class
