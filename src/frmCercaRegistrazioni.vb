' A dialog that collects search filters for records of one type and builds a SQL query string for
' the caller. The constructor receives the type code, starting values for the two lookup editors
' and a row limit. Load then sets up the editors, labels and title for that type. The OK button
' writes the query into the public sql builder and returns DialogResult.OK, and the caller reads
' sql afterwards. The "All" buttons set an editor to DBNull so that its filter is left out of the
' query.
Imports DevExpress.XtraEditors.Controls
Public Class frmCercaRegistrazioni

    ''' <summary>
    ''' Type code, set only by the constructor. It chooses the editor sources and labels in Load and
    ''' the filtered ID columns in cmdOK_Click.
    ''' </summary>
    Dim Tipo As String
    ''' <summary>
    ''' Used as the caption of the added glyph button and as the value the ButtonClick handlers
    ''' compare against, so both uses must stay equal.
    ''' </summary>
    Dim litAll As String = "All"
    ''' <summary>
    ''' Public so the caller can read the query once the dialog returns OK; cmdOK_Click appends to
    ''' it.
    ''' </summary>
    Public sql As New System.Text.StringBuilder

    ''' <summary>
    ''' The edit values are assigned before Load runs and before ImpostaDxVoci configures the
    ''' editors. Registrazioni goes into the radio group, whose value later becomes the TOP row
    ''' count.
    ''' </summary>
    Public Sub New(ByVal Tipo As String, ByVal Principale As Object, ByVal Controparte As Object, ByVal Registrazioni As Integer)
        InitializeComponent()
        Me.Tipo = Tipo
        dxPrincipale.EditValue = Principale
        dxControparte.EditValue = Controparte
        RadioGroup1.EditValue = Registrazioni
    End Sub

    Private Sub frmCercaRegistrazioni_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Each known code sets both editor modes, label texts, coloured images and a title suffix.
        ' Any other code leaves the editors unconfigured and the title unchanged.
        Select Case Tipo
            Case "P"
                Com.ImpostaDxVoci(Enumeratori.enModo.Dipendenti, Me.dxPrincipale, DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor)
                Com.ImpostaDxVoci(Enumeratori.enModo.Center, Me.dxControparte, DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor)
                lblPrincipale.Text = My.Resources.s_DIPENDENTE & ":"
                lblControparte.Text = My.Resources.s_CENTER & ":"
                lblPrincipale.Appearance.Image = My.Resources.img_QUADRATO_AZZURRO
                lblControparte.Appearance.Image = My.Resources.img_QUADRATO_GIALLO
                Me.Text = Me.Text & " (" & My.Resources.s_PRESENZE & ")"
            Case "A"
                Com.ImpostaDxVoci(Enumeratori.enModo.Dipendenti, Me.dxPrincipale, DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor)
                Com.ImpostaDxVoci(Enumeratori.enModo.Assenze, Me.dxControparte, DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor)
                lblPrincipale.Text = My.Resources.s_DIPENDENTE & ":"
                lblControparte.Text = My.Resources.s_VOCE_ASSENZA & ":"
                lblPrincipale.Appearance.Image = My.Resources.img_QUADRATO_AZZURRO
                lblControparte.Appearance.Image = My.Resources.img_QUADRATO_ROSSO
                Me.Text = Me.Text & " (" & My.Resources.s_ASSENZE & ")"
            Case "S"
                Com.ImpostaDxVoci(Enumeratori.enModo.Dipendenti, Me.dxPrincipale, DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor)
                Com.ImpostaDxVoci(Enumeratori.enModo.Spese, Me.dxControparte, DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor)
                lblPrincipale.Text = My.Resources.s_DIPENDENTE & ":"
                lblControparte.Text = My.Resources.s_VOCE_SPESA & ":"
                lblPrincipale.Appearance.Image = My.Resources.img_QUADRATO_AZZURRO
                lblControparte.Appearance.Image = My.Resources.img_QUADRATO_VERDE
                Me.Text = Me.Text & " (" & My.Resources.s_SPESE & ")"
            Case "F"
                Com.ImpostaDxVoci(Enumeratori.enModo.Center, Me.dxPrincipale, DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor)
                Com.ImpostaDxVoci(Enumeratori.enModo.Forniture, Me.dxControparte, DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor)
                lblPrincipale.Text = My.Resources.s_CENTERS & ":"
                lblControparte.Text = My.Resources.s_VOCE_FORNITURA & ":"
                lblPrincipale.Appearance.Image = My.Resources.img_QUADRATO_GIALLO
                lblControparte.Appearance.Image = My.Resources.img_QUADRATO_ARANCIONE
                Me.Text = Me.Text & " (" & My.Resources.s_FORNITURE & ")"
        End Select

        ' One EditorButton instance is added to both editors as a left-side glyph button captioned
        ' with litAll.
        Dim eb As New EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)
        eb.IsLeft = True
        eb.Caption = litAll

        dxPrincipale.Properties.Buttons.Add(eb)
        dxControparte.Properties.Buttons.Add(eb)

        ' A null or DBNull value displays as "(All)", which matches the query rule that an empty
        ' editor adds no filter.
        dxPrincipale.Properties.NullText = "(All)"
        dxControparte.Properties.NullText = "(All)"

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Example: Tipo "A", radio value 50, employee 12 and no absence chosen give "SELECT TOP 50
        ' * FROM Registrazioni WHERE Tipo='A' AND IDDipendente=12 ORDER BY ID DESC".
        sql.Append("SELECT")
        sql.Append(" TOP " & Me.RadioGroup1.EditValue)
        sql.Append(" *")
        sql.Append(" FROM Registrazioni")
        sql.Append(" WHERE")
        sql.Append(" Tipo='" & Tipo & "'")

        ' An editor adds an AND clause only when its value is neither Nothing nor DBNull. The
        ' principal column is IDDipendente for P, A and S but IDCenter for F, and the counterpart
        ' column changes with every type. Any other code adds only the Tipo condition.
        Select Case Tipo
            Case "P"

                If Not dxPrincipale.EditValue Is Nothing AndAlso Not dxPrincipale.EditValue Is DBNull.Value Then
                    sql.Append(" AND IDDipendente=" & dxPrincipale.EditValue)
                End If
                If Not dxControparte.EditValue Is Nothing AndAlso Not dxControparte.EditValue Is DBNull.Value Then
                    sql.Append(" AND IDCenter=" & dxControparte.EditValue)
                End If

            Case "A"

                If Not dxPrincipale.EditValue Is Nothing AndAlso Not dxPrincipale.EditValue Is DBNull.Value Then
                    sql.Append(" AND IDDipendente=" & dxPrincipale.EditValue)
                End If
                If Not dxControparte.EditValue Is Nothing AndAlso Not dxControparte.EditValue Is DBNull.Value Then
                    sql.Append(" AND IDAssenza=" & dxControparte.EditValue)
                End If

            Case "S"

                If Not dxPrincipale.EditValue Is Nothing AndAlso Not dxPrincipale.EditValue Is DBNull.Value Then
                    sql.Append(" AND IDDipendente=" & dxPrincipale.EditValue)
                End If
                If Not dxControparte.EditValue Is Nothing AndAlso Not dxControparte.EditValue Is DBNull.Value Then
                    sql.Append(" AND IDSpesa=" & dxControparte.EditValue)
                End If

            Case "F"

                If Not dxPrincipale.EditValue Is Nothing AndAlso Not dxPrincipale.EditValue Is DBNull.Value Then
                    sql.Append(" AND IDCenter=" & dxPrincipale.EditValue)
                End If
                If Not dxControparte.EditValue Is Nothing AndAlso Not dxControparte.EditValue Is DBNull.Value Then
                    sql.Append(" AND IDFornitura=" & dxControparte.EditValue)
                End If


        End Select

        ' Descending ID order combined with TOP means the query returns the most recent IDs first.
        sql.Append(" ORDER BY")
        sql.Append(" ID DESC")

        ' An OK result tells the caller that sql now holds a complete query.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        ' A Cancel result tells the caller not to use sql.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dxPrincipale_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dxPrincipale.ButtonClick
        ' The glyph button is recognised only by its caption, and any other button click leaves
        ' the value unchanged.
        If e.Button.Caption = Me.litAll Then
            dxPrincipale.EditValue = System.DBNull.Value
        End If
    End Sub

    Private Sub dxControparte_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dxControparte.ButtonClick
        ' Same rule as for the principal editor: clearing to DBNull drops the counterpart filter
        ' from the query.
        If e.Button.Caption = Me.litAll Then
            dxControparte.EditValue = System.DBNull.Value
        End If
    End Sub

End Class
