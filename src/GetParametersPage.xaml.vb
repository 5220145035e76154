''' <summary>
''' 移動パラメーターの個人情報を表示するページ
''' </summary>
Public NotInheritable Class GetParametersPage
    Inherits Windows.UI.Xaml.Controls.Page

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Protected Overrides Sub OnNavigatedTo(e As Windows.UI.Xaml.Navigation.NavigationEventArgs)
        ' Expects the navigation parameter to hold a PersonalInfo. Its fields are shown one per
        ' line, so Taro, Tokyo and Cook become three lines.
        Dim myPersonalInfo As PersonalInfo = e.Parameter
        ' The & operator treats a Nothing field as empty, so a missing value leaves a blank line.
        infoTextBlock.Text = myPersonalInfo.Namae & vbCrLf & myPersonalInfo.Address & vbCrLf & myPersonalInfo.Work
    End Sub
End Class
