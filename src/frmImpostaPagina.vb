' A dialog that edits the page margins and orientation for one of five document kinds, whose
' values are kept in application settings. The constructor copies the chosen kind's saved margins
' and landscape flag into a private PageSettings. Load then picks a unit factor, sets up the four
' margin spin editors and fills them from that PageSettings. OK converts the editor values back
' and writes them to the same settings entries the constructor read, while Annulla closes without
' writing anything.
Imports System.Drawing.Printing

Public Class frmImpostaPagina

    Private NoAction As Boolean = True
    Private TipoDoc As enDOC
    ''' <summary>
    ''' Converts Margins values, which are in hundredths of an inch, into the displayed unit. It
    ''' stays -1 until Load sets it.
    ''' </summary>
    Private Fattore As Single = -1
    Private mPagina As New PageSettings
    Sub New(ByVal TipoDoc As enDOC)
        InitializeComponent()
        Me.TipoDoc = TipoDoc

        ' A TipoDoc outside these five cases leaves the title unchanged and the margins at their
        ' PageSettings defaults.
        Select Case TipoDoc
            Case enDOC.Calendario
                Me.Text = Me.Text & " (" & My.Resources.s_CALENDARIO & ")"
                ' Cloning means the dialog edits a copy, so the stored setting changes only when
                ' OK assigns it back.
                Me.mPagina.Margins = CType(My.Settings.CAL_Margins.Clone, Margins)
                Me.mPagina.Landscape = My.Settings.CAL_Landscape
            Case enDOC.Consultazione
                Me.Text = Me.Text & " (" & My.Resources.s_CONSULTAZIONE & ")"
                Me.mPagina.Margins = CType(My.Settings.CON_Margins.Clone, Margins)
                Me.mPagina.Landscape = My.Settings.CON_Landscape
            Case enDOC.Grafico
                Me.Text = Me.Text & " (" & My.Resources.s_GRAFICO & ")"
                Me.mPagina.Margins = CType(My.Settings.GRA_Margins.Clone, Margins)
                Me.mPagina.Landscape = My.Settings.GRA_Landscape
            Case enDOC.Statistica
                Me.Text = Me.Text & " (" & My.Resources.s_STATISTICA & ")"
                Me.mPagina.Margins = CType(My.Settings.STA_Margins.Clone, Margins)
                Me.mPagina.Landscape = My.Settings.STA_Landscape
            Case enDOC.TopValues
                Me.Text = Me.Text & " (" & My.Resources.s_TOPVALUES & ")"
                Me.mPagina.Margins = CType(My.Settings.TOP_Margins.Clone, Margins)
                Me.mPagina.Landscape = My.Settings.TOP_Landscape
        End Select
    End Sub
    Private Sub ImpostaPagina_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A margin of 100 (one inch) shows as 25.4 in metric mode and as 1 otherwise.
        If isMetric() Then
            Fattore = 0.254
            Me.GroupControlMargini.Text = "Margins (millimeters)"
        Else
            Fattore = 0.01
            Me.GroupControlMargini.Text = "Margins (inches)"
        End If

        ' Fattore must already be set here, because ImpostaSpinEdit derives each maximum from it.
        ImpostaSpinEdit(Me.dxLeft)
        ImpostaSpinEdit(Me.dxRight)
        ImpostaSpinEdit(Me.dxTop)
        ImpostaSpinEdit(Me.dxBottom)

        Carica()
    End Sub
    Private Sub ImpostaSpinEdit(ByVal SpinEdit As DevExpress.XtraEditors.SpinEdit)
        With SpinEdit
            .Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            With .Properties
                ' The limit is 300 hundredths of an inch, which is 76.2 mm or 3 inches.
                .MaxValue = 300 * Fattore
                With .Mask
                    .MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                    .AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
                    If isMetric() Then
                        ' Metric allows up to two integer digits and inches allow one, each
                        ' followed by up to two decimals after the locale's decimal separator.
                        .EditMask = "\d{0,2}(\R.\d{0,2})?"
                    Else
                        .EditMask = "\d{0,1}(\R.\d{0,2})?"
                    End If
                End With
            End With
        End With
    End Sub
    Private Sub Carica()

        ' For example, 79 hundredths times 0.254 gives 20.066, which is shown as 20.07 mm.
        dxLeft.EditValue = Math.Round(mPagina.Margins.Left * Fattore, 2)
        dxRight.EditValue = Math.Round(mPagina.Margins.Right * Fattore, 2)
        dxTop.EditValue = Math.Round(mPagina.Margins.Top * Fattore, 2)
        dxBottom.EditValue = Math.Round(mPagina.Margins.Bottom * Fattore, 2)

        dxLandscape.EditValue = mPagina.Landscape

    End Sub
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Dividing returns hundredths of an inch, and the integer Margins property rounds the
        ' result. For example, 20.07 / 0.254 gives 79.02, which is stored as 79.
        mPagina.Margins.Left = dxLeft.EditValue / Fattore
        mPagina.Margins.Right = dxRight.EditValue / Fattore
        mPagina.Margins.Top = dxTop.EditValue / Fattore
        mPagina.Margins.Bottom = dxBottom.EditValue / Fattore

        mPagina.Landscape = dxLandscape.EditValue
        Select Case TipoDoc
            Case enDOC.Calendario
                ' The edited Margins instance itself becomes the stored setting.
                My.Settings.CAL_Margins = mPagina.Margins
                My.Settings.CAL_Landscape = mPagina.Landscape
            Case enDOC.Consultazione
                My.Settings.CON_Margins = mPagina.Margins
                My.Settings.CON_Landscape = mPagina.Landscape
            Case enDOC.Grafico
                My.Settings.GRA_Margins = mPagina.Margins
                My.Settings.GRA_Landscape = mPagina.Landscape
            Case enDOC.Statistica
                My.Settings.STA_Margins = mPagina.Margins
                My.Settings.STA_Landscape = mPagina.Landscape
            Case enDOC.TopValues
                My.Settings.TOP_Margins = mPagina.Margins
                My.Settings.TOP_Landscape = mPagina.Landscape
        End Select

        ' Setting OK lets the code that showed the dialog tell a confirmed edit apart from
        ' Annulla.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
