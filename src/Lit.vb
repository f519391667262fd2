''' <summary>
''' Holds fixed display strings used as captions and option names. The Valido functions report
''' whether a string is one of a group's options, and Grafico groups the chart type, argument, label
''' and explode options.
''' </summary>
Public Module Lit

    ''' <summary>
    ''' Has no members.
    ''' </summary>
    Public Class Varie
    End Class

    Public Class Elenco
        Public Const Attivi As String = "Attivi"
        Public Const NonAttivi As String = "Non Attivi"
        Public Const Tutti As String = "Tutti"
    End Class

    Public Class RibbonPages
        Public Const Home As String = "Home"
        Public Const VistaCorrente As String = "Current View"
    End Class

    Public Class Grafico
        Public Class Tipo
            Public Const Barra As String = "Bar"
            Public Const Torta As String = "Pie"
            Public Const Ciambella As String = "Doughnut"
            ''' <summary>
            ''' Accepts only the three constants above; any other text, including an option from
            ''' another group, returns False.
            ''' </summary>
            Public Shared Function Valido(ByVal s As String) As Boolean
                Select Case s
                    Case Barra, Torta, Ciambella : Return True
                    Case Else : Return False
                End Select
            End Function
        End Class

        Public Class Argomento
            Public Const MasterDetail As String = "Master/Detail"
            Public Const Giorno As String = "By Day"
            Public Const Settimana As String = "By Week"
            Public Const Mese As String = "By Month"
            ''' <summary>
            ''' For example, "By Day" passes but "Day" fails.
            ''' </summary>
            Public Shared Function Valido(ByVal s As String) As Boolean
                Select Case s
                    Case MasterDetail, Giorno, Settimana, Mese : Return True
                    Case Else : Return False
                End Select
            End Function
        End Class

        Public Class Label
            Public Const Inside As String = "Inside"
            Public Const Outside As String = "Outside"
            Public Const TwoColumns As String = "Two Columns"
            ''' <summary>
            ''' The check is against the captions, so "Two Columns" passes while the member name
            ''' TwoColumns does not.
            ''' </summary>
            Public Shared Function Valido(ByVal s As String) As Boolean
                Select Case s
                    Case Inside, Outside, TwoColumns : Return True
                    Case Else : Return False
                End Select
            End Function
        End Class

        Public Class Explode
            Public Const None As String = "None"
            Public Const All As String = "All"
            ''' <summary>
            ''' The value is "Max Value", not the member name, so Valido rejects the text "Max".
            ''' </summary>
            Public Const Max As String = "Max Value"
            Public Shared Function Valido(ByVal s As String) As Boolean
                Select Case s
                    Case None, All, Max : Return True
                    Case Else : Return False
                End Select
            End Function
        End Class
    End Class

End Module
