' Collects a name, address and job from three text boxes and shows them in an embedded frame. When
' any box is empty, the OK handler shows a dialog; otherwise it enables the back button, reveals
' the frame, copies the text into myPersonalInfo and navigates the frame to GetParametersPage with
' it. The back button only collapses the frame again.
Imports Windows.UI.Popups
Imports Windows.UI.Xaml

''' <summary>
'''  空のページ
''' </summary>
Public NotInheritable Class MainPage
    Inherits Windows.UI.Xaml.Controls.Page

    Private myPersonalInfo As PersonalInfo

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' このページをフレームが表示するための移動イベントに使用されます。
    ''' </summary>
    ''' <param name="e">ページが表示される方法を説明するイベント データ。
    ''' 
    ''' このパラメーターは通常、ページを構成するために使用します。</param>
    Protected Overrides Sub OnNavigatedTo(e As Navigation.NavigationEventArgs)


    End Sub

    '戻るナビゲーション用イベント
    Private Sub backButton_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles backButton.Click
        '非表示
        myFrame.Visibility = Windows.UI.Xaml.Visibility.Collapsed
    End Sub

    Private Async Sub okButton_Click(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles okButton.Click

        '空や未入力がないか検索
        'AndAlsoは&&の意味にあたる
        If nameTextBox.Text = String.Empty OrElse addressTextBox.Text = String.Empty OrElse jobTextBox.Text = String.Empty Then

            ' Text of spaces alone is not String.Empty, so it passes this check.
            Dim myMessageDialog As MessageDialog = New MessageDialog("データが未入力です。")
            Await myMessageDialog.ShowAsync
        Else
            '戻るボタン有効
            backButton.IsEnabled = True

            ' The frame stays visible until backButton collapses it.
            myFrame.Visibility = Windows.UI.Xaml.Visibility.Visible

            '値をセット
            myPersonalInfo.Namae = nameTextBox.Text
            myPersonalInfo.Address = addressTextBox.Text
            myPersonalInfo.Work = jobTextBox.Text

            myFrame.Navigate(GetType(GetParametersPage), myPersonalInfo)
        End If


    End Sub
End Class
