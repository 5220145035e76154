' A plain stand-in for the Windows Runtime that lets the app's own code build and run.
Namespace Global.Windows.ApplicationModel.Activation
    Public Class LaunchActivatedEventArgs
    End Class
End Namespace

Namespace Global.Windows.UI.Popups
    Public Class MessageDialog
        Private ReadOnly content As String

        Public Sub New(content As String)
            Me.content = content
        End Sub

        ''' <summary>
        ''' Prints the text and completes at once. The Windows Runtime instead shows a dialog and
        ''' completes only when the dialog closes.
        ''' </summary>
        Public Function ShowAsync() As Task
            Console.WriteLine(content)
            Return Task.CompletedTask
        End Function
    End Class
End Namespace

Namespace Global.Windows.UI.Xaml.Navigation
    Public Class NavigationEventArgs
        Public Property Parameter As Object
    End Class
End Namespace

Namespace Global.Windows.UI.Xaml
    Public Enum Visibility
        Visible
        Collapsed
    End Enum

    Public Class RoutedEventArgs
    End Class

    Public Class Window
        Public Shared ReadOnly Property Current As New Window
        Public Property Content As Object

        Public Sub Activate()
            ' Prints the frame's current page instead of showing a window, so it throws when
            ' Content is not set.
            Console.WriteLine(Content.Content)
        End Sub
    End Class

    Public Class Application
        Protected Overridable Sub OnLaunched(args As ApplicationModel.Activation.LaunchActivatedEventArgs)
        End Sub
    End Class
End Namespace

Namespace Global.Windows.UI.Xaml.Controls
    Public Class Control
        Public Property Visibility As Visibility
        Public Property IsEnabled As Boolean = True
        Public Property Text As String
        Public Property Content As Object
    End Class

    Public Class TextBlock
        Inherits Control
    End Class

    Public Class TextBox
        Inherits Control
    End Class

    Public Class Button
        Inherits Control

        Public Event Click As EventHandler(Of RoutedEventArgs)

        Public Sub OnClick()
            RaiseEvent Click(Me, New RoutedEventArgs)
        End Sub
    End Class

    Public Class Page
        Inherits Control

        Protected Overridable Sub OnNavigatedTo(e As Navigation.NavigationEventArgs)
        End Sub

        Friend Sub NavigatedTo(e As Navigation.NavigationEventArgs)
            OnNavigatedTo(e)
        End Sub
    End Class

    Public Class Frame
        Inherits Control

        Public Sub Navigate(sourcePageType As Type, Optional parameter As Object = Nothing)
            Dim page As Page = Activator.CreateInstance(sourcePageType)
            Content = page
            page.NavigatedTo(New Navigation.NavigationEventArgs With {.Parameter = parameter})
        End Sub
    End Class
End Namespace
