' Data shapes for a board list: an array of rows holding date and name strings.
Imports Newtonsoft.Json

Namespace Board    '掲示板用jsonリストクラス
Public Class JSONList
    Public Property Rows As JSONRow()
End Class
'掲示板用jsonリスト行クラス
Public Class JSONRow
    ''' <summary>
    ''' The brackets let the keyword Date serve as the property name.
    ''' </summary>
    Public Property [Date] As String
    Public Property name As String
End Class

End Namespace
