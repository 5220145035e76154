''' <summary>
''' 名前、住所、職業をまとめた個人情報
''' </summary>
Public Structure PersonalInfo
    ''' <summary>
    ''' As a structure, it is copied whenever it is assigned or boxed as a parameter.
    ''' </summary>
    Public Namae As String
    Public Address As String
    Public Work As String
End Structure
