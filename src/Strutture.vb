''' <summary>
''' Value types for small records: a period given by a range kind and two bounds, the data carried
''' by a drag-and-drop operation, and a numeric code paired with its description.
''' </summary>
Public Module Strutture
    Public Structure strPeriodo
        Public Range As Enumeratori.enRange
        Public DaData As DateTime
        Public AData As Date
    End Structure

    Public Structure strDatiDragDrop
        Public mHandle As IntPtr
        Public mModo As Enumeratori.enModo
        Public mElementi As ArrayList

        Public Sub New(Handle As IntPtr, ByVal Modo As Enumeratori.enModo, ByVal Elementi As ArrayList)
            mHandle = Handle
            mModo = Modo
            ' A missing list is replaced by an empty one with room for 100 items, so Elementi is
            ' not Nothing after this constructor; a default-constructed instance still holds
            ' Nothing.
            If Elementi Is Nothing Then
                mElementi = New ArrayList(100)
            Else
                mElementi = Elementi
            End If
        End Sub

        Public ReadOnly Property Handle As IntPtr
            Get
                Return mHandle
            End Get
        End Property

        Public ReadOnly Property Modo As Enumeratori.enModo
            Get
                Return mModo
            End Get
        End Property

        ''' <summary>
        ''' Returns the list itself, so every copy of this structure shares and changes the same
        ''' items.
        ''' </summary>
        Public ReadOnly Property Elementi As ArrayList
            Get
                Return mElementi
            End Get
        End Property
    End Structure

    Public Structure CodiceDescrizione
        Private mCodice As Integer
        Private mDescrizione As String

        Public Sub New(ByVal Codice As Integer, ByVal Descrizione As String)
            mCodice = Codice
            mDescrizione = Descrizione
        End Sub

        Public ReadOnly Property Codice As Integer
            Get
                Return Me.mCodice
            End Get
        End Property

        Public ReadOnly Property Descrizione As String
            Get
                Return Me.mDescrizione
            End Get
        End Property

        ''' <summary>
        ''' Returns only the description, so anything showing this value as text hides the code.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return mDescrizione
        End Function
    End Structure
End Module
