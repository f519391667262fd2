''' <summary>
''' Keeps a list of integer IDs tagged with a mode, plus a "detail" ID that is -1 when none is
''' chosen. Aggiungi merges new IDs only when the incoming mode matches the current one; otherwise
''' it hands off to Sostituisci, which swaps in a copy of the new list and resets the detail ID.
''' Sottrai does nothing for a different mode, and clears the detail ID if that ID is removed. IDs
''' turns the list into a comma-separated string, and AcquisisciDaIDs reads such a string back by
''' filtering the rows of dtVoci for the current mode. Clone copies the list, so later edits to one
''' copy leave the other alone.
''' </summary>
Public Class ClasseFonte

    Private mModo As enModo
    Private mElementi As ArrayList
    Private mElementoGraficoDetail As Integer


    Public Sub New(ByVal Modo As enModo)
        Me.mModo = Modo
        Me.mElementi = New ArrayList(100)
        Me.mElementoGraficoDetail = -1
    End Sub

    Public ReadOnly Property Elementi() As ArrayList
        Get
            Return Me.mElementi
        End Get
    End Property

    Public Property ElementoGraficoDetail() As Integer
        Get
            Return Me.mElementoGraficoDetail
        End Get
        Set(ByVal value As Integer)
            Me.mElementoGraficoDetail = value
        End Set
    End Property

    Public Function Clone() As ClasseFonte
        Dim nClasseFonte As New ClasseFonte(Me.mModo)
        nClasseFonte.mElementi = Me.mElementi.Clone()
        nClasseFonte.mElementoGraficoDetail = Me.mElementoGraficoDetail
        Return nClasseFonte
    End Function

    Public Function IDs() As String
        If Me.mElementi.Count = 0 Then
            IDs = "-1"
        Else
            Dim sb As New Text.StringBuilder(100)
            For Each ID As Integer In Me.mElementi
                If sb.Length > 0 Then sb.Append(",")
                sb.Append(ID.ToString)
            Next
            IDs = sb.ToString
        End If
    End Function

    Public Function Vuota() As Boolean
        Vuota = (Me.mElementi.Count = 0)
    End Function

    Public Function Esiste(ByVal ID As Integer) As Boolean
        Esiste = Me.mElementi.Contains(ID)
    End Function

    Public Sub Aggiungi(ByVal Modo As enModo, ByVal ElementiDaAggiungere As ArrayList)

        If Not (Modo = Me.mModo) Then
            Me.Sostituisci(Modo, ElementiDaAggiungere)
        Else
            Dim ID As Integer
            For Each ID In ElementiDaAggiungere
                If Not Me.mElementi.Contains(ID) Then Me.mElementi.Add(ID)
            Next
        End If

    End Sub

    Public Sub Sostituisci(ByVal Modo As enModo, ByVal ElementiSostitutivi As ArrayList)
        Me.mElementi.Clear()
        Me.mModo = Modo
        Me.mElementi = ElementiSostitutivi.Clone
        Me.mElementoGraficoDetail = -1
    End Sub

    Public Sub Sottrai(ByVal Modo As enModo, ByVal ElementiDaSottrarre As ArrayList)

        'stesso modo richiesto
        If Not (Modo = Me.mModo) Then Return

        Dim ID As Integer
        For Each ID In ElementiDaSottrarre
            If Me.Esiste(ID) Then
                Me.mElementi.Remove(ID)
                If ID = Me.mElementoGraficoDetail Then Me.mElementoGraficoDetail = -1
            End If
        Next

    End Sub

    Public Sub AcquisisciDaIDs(ByVal IDs As String)


        If IDs = "" Then IDs = "-1"

        Dim Rs() As DataRow = dtVoci(Me.mModo).Select("ID IN (" & IDs & ")")
        Dim r As DataRow
        For Each r In Rs
            Me.mElementi.Add(r("ID"))
        Next
    End Sub


End Class
