Module Joy
    ''' <summary>
    ''' Holds paging state: current, first and last offset, sort key, the current keyword and the
    ''' keywords still queued.
    ''' </summary>
    Class joyURL
        Public now_offset, from_offset, to_offset, sortkey As Integer
        Public keyword As String
        Public querys As Queue(Of String)
    End Class
    Private ReadOnly entry_base As String = "http://joysound.com/ex/utasuki/request/entry.htm"
    Private ReadOnly entry As String = "http://joysound.com/ex/utasuki/request/entry.htm?sortkey=8&offset="
    Private ReadOnly newentry_ As String = "http://joysound.com/ex/utasuki/request/_offset_20_new.htm"

    Private ReadOnly sorry_ As String = "http://joysound.com/ex/utasuki/request/sorry.htm?sortkey=1&offset=20&searchKbn=2&searchKeyword=&statusKbn="
    Private ReadOnly sorry As String = "http://joysound.com/ex/utasuki/request/sorry.htm?sortkey=3&offset=@@offset@@&searchKbn=2&searchKeyword=&statusKbn="
End Module
