' Builds a DevExpress print document from the controls of the form passed to the constructor, on a
' worker thread, while this form stays on screen. Shown starts the worker. The worker reads the
' caller form's type to choose controls, margins, document name, header, footer and orientation.
' It then renders everything through CLink into ps. Timer1 watches the worker and closes with OK
' when it has finished; cmdAnnulla closes with Cancel instead.
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraPrintingLinks

Public Class frmCreaDocumentoStampa

    ''' <summary>
    ''' Composite link that holds one child link per printed control, so they all print one after
    ''' another in a single document.
    ''' </summary>
    Public WithEvents CLink As New CompositeLink
    Dim Form As System.Windows.Forms.Form
    Public ps As New PrintingSystem
    ''' <summary>
    ''' Replaced in Shown before it starts, because a started thread cannot be started again.
    ''' </summary>
    Public T As New Threading.Thread(AddressOf EseguiThread)

    Public Sub New(ByVal Form As System.Windows.Forms.Form)

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.Form = Form
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub CreaDocumentoStampa_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Refresh()
        ' The apartment state can only be set before Start, so the order of these calls matters.
        T = New Threading.Thread(AddressOf EseguiThread)
        T.TrySetApartmentState(Threading.ApartmentState.STA)
        T.Start()
    End Sub

    Public Sub EseguiThread()
        CreaDocumento()
    End Sub

    ''' <summary>
    ''' The timer is stopped first so that a late tick cannot overwrite Cancel with OK.
    ''' </summary>
    Private Sub cmdAnnulla_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Timer1.Enabled = False
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        T.Abort()
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The form closes with OK only once the worker has run to its end.
        If T.ThreadState = Threading.ThreadState.Stopped Then
            Timer1.Enabled = False
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub CreaDocumento()

        Dim Lista As New ArrayList
        Dim Sottotitolo As String = ""
        Dim Core As String = ""

        ' The first matching TypeOf branch wins. If the form matches none, Lista stays empty and
        ' the subtitle and Core stay blank.
        Select Case True

            Case TypeOf Form Is Calendario

                'L'indinizzo di stampa è automaticamente determinato nel momento in cui
                'passo il componente SchedulerControl1 che ha tutte le informazioni
                Sottotitolo = "Period: " & CType(Form, Calendario).IM.SottotitoloPERIODO
                Core = My.Resources.s_CALENDARIO
                Lista.Add(CType(Form, Calendario).SchedulerControl1)
                Me.CLink.Margins = My.Settings.CAL_Margins

                Me.ps.Document.Name = "Calsano " & My.Resources.s_CALENDARIO

            Case TypeOf Form Is Consultazione

                Sottotitolo = "Period: " & CType(Form, Consultazione).IM.SottotitoloPERIODO
                Core = My.Resources.s_CONSULTAZIONE
                Lista.Add(CType(Form, Consultazione).GridControl1)
                Me.CLink.Margins = My.Settings.CON_Margins
                Me.ps.Document.Name = "Calsano " & My.Resources.s_CONSULTAZIONE

            Case TypeOf Form Is Grafico

                Sottotitolo = "Period: " & CType(Form, Grafico).IM.SottotitoloPERIODO
                Core = My.Resources.s_GRAFICO

                Lista.Add(CType(Form, Grafico).ChartControl1)

                ' With Argomento exactly "Master/Detail", both charts are added, so CLink gets two
                ' child links and prints them in sequence.
                If CType(Form, Grafico).IM.Opzioni.Grafico.Argomento = "Master/Detail" Then
                    Lista.Add(CType(Form, Grafico).ChartControl2)
                End If

                Me.CLink.Margins = My.Settings.GRA_Margins
                Me.ps.Document.Name = "Calsano " & My.Resources.s_GRAFICO

            Case TypeOf Form Is Statistica

                Sottotitolo = "Period: " & CType(Form, Statistica).IM.SottotitoloPERIODO
                Core = My.Resources.s_STATISTICA
                Lista.Add(CType(Form, Statistica).PivotGridControl1)
                Me.CLink.Margins = My.Settings.STA_Margins
                Me.ps.Document.Name = "Calsano " & My.Resources.s_STATISTICA

            Case TypeOf Form Is TopValues

                Sottotitolo = "Period: " & CType(Form, TopValues).IM.SottotitoloPERIODO
                Core = My.Resources.s_TOPVALUES
                Lista.Add(CType(Form, TopValues).GridControl1)
                Me.CLink.Margins = My.Settings.TOP_Margins
                Me.ps.Document.Name = "Calsano " & My.Resources.s_TOPVALUES

        End Select


        ' Each element is cast to IPrintable here, so a control that does not implement it throws
        ' InvalidCastException.
        For Each Elem As IPrintable In Lista
            Dim pc As New DevExpress.XtraPrinting.PrintableComponentLink()
            pc.Component = Elem
            Me.CLink.Links.Add(pc)
        Next


        ' CLink must belong to ps before CreateDocument, so that the output lands in ps.
        Me.ps.Links.Add(CLink)

        With CType(CLink.PageHeaderFooter, PageHeaderFooter)

            'Crea l'intestazione di stampa 
            Dim IntestazionePersonalizzata As String = Com.Preferenze.Intestazione
            Dim Sottotit As String = Sottotitolo
            Dim Cor As String = Core


            'Per avere le "parentesi quadre" devo attivare il valore Number.Format impostando i valori 'Date Printed', 'Time Printed', 'Page # of Pages #'
            Dim datafooter = "[Date Printed][Time Printed]"
            Dim IntestazioneFooterSX As String = ""
            Dim IntestazioneFooterDX = "Page: [Page # of Pages #]"


            Dim printingFont As New Font(.Header.Font.FontFamily, 10, FontStyle.Bold)


            .Header.Content.Clear()
            ' The three strings fill the left, centre and right header sections: custom heading,
            ' period subtitle, view name.
            .Header.Content.AddRange(New String() {IntestazionePersonalizzata, Sottotit, Cor})

            ' Footer sections: print date and time on the left, empty centre, page counter on the
            ' right.
            .Footer.Content.AddRange(New String() {datafooter, IntestazioneFooterSX, IntestazioneFooterDX})

        End With

        With CLink

            ' Same type dispatch as above, this time choosing landscape or portrait from the
            ' matching setting.
            Select Case True
                Case TypeOf Form Is Calendario

                    .Landscape = My.Settings.CAL_Landscape

                Case TypeOf Form Is Consultazione
                    .Landscape = My.Settings.CON_Landscape

                Case TypeOf Form Is Grafico
                    .Landscape = My.Settings.GRA_Landscape

                Case TypeOf Form Is Statistica
                    .Landscape = My.Settings.STA_Landscape

                Case TypeOf Form Is TopValues
                    .Landscape = My.Settings.TOP_Landscape
            End Select
            ' Paper is set just before CreateDocument so that the rendered layout uses it.
            .PaperKind = RecuperaDefaultPaperKind()
            .CreateDocument()
        End With

    End Sub

    ''' <summary>
    ''' Gets the paper kind from the default page settings of a new PrintDocument, which follow the
    ''' system's default printer.
    ''' </summary>
    Private Function RecuperaDefaultPaperKind() As System.Drawing.Printing.PaperKind
        Dim d As New System.Drawing.Printing.PrintDocument()
        RecuperaDefaultPaperKind = d.DefaultPageSettings.PaperSize.Kind

    End Function

    Private Sub CreaDocumentoStampa_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

End Class
