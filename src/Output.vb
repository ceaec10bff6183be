Public Module Output
    Class outputFormat
        ''' <summary>
        ''' Holds a head, body and foot string; each stays Nothing until setVal or setValB assigns
        ''' it.
        ''' </summary>
        Class hbf
            Public head, body, foot As String
            Sub setVal(ByVal _head As String, ByVal _body As String, ByVal _foot As String)
                head = _head
                body = _body
                foot = _foot
            End Sub
            ''' <summary>
            ''' Changes only the body; head and foot keep their values.
            ''' </summary>
            Sub setValB(ByVal _body As String)
                body = _body
            End Sub
            Function h() As String
                Return head
            End Function
            Function b() As String
                Return body
            End Function
            Function f() As String
                Return foot
            End Function
        End Class
        ''' <summary>
        ''' Each kind has its own hbf, so setting one leaves the others unchanged.
        ''' </summary>
        Public Class outs
            Public entry As hbf = New hbf
            Public sorry As hbf = New hbf
            Public ranking As hbf = New hbf
        End Class

        ''' <summary>
        ''' Each format gets a separate outs, so its triples are independent.
        ''' </summary>
        Public html As outs = New outs
        Public csv As outs = New outs
        Public tab As outs = New outs

    End Class
    ''' <summary>
    ''' One module-level instance, so values set through it are seen by every caller of outFormat.
    ''' </summary>
    Public outFormat As outputFormat = New outputFormat
End Module
