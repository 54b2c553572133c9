Module Module1
    Public depth As Integer = 0 ' marks our current depth on the stack
    Public Hogs As New ArrayList ' global dynamic array of hogs
    Public Structure GraphData ' used to store relevant data about a stat/region
        Dim Amount As Single ' the value
        Dim Clr As Color ' color to display in graph
        Dim Description As String ' the (optional) name of the category
        ''' <summary>
        ''' The constructor takes an Integer, so an Amount set here is always a whole number, though
        ''' Amount is Single.
        ''' </summary>
        Sub New(ByVal amt As Integer, ByVal col As Color, ByVal desc As String)
            Amount = amt
            Clr = col
            Description = desc
        End Sub
    End Structure

End Module
