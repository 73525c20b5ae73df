' Lets the user pick a customer and returns its ID. The constructor stores an optional preselected
' ID. Load binds the combo to the customer list, showing RagioneSociale, keyed by IDCliente, and
' reselects that ID. OK or Enter writes the chosen value back to the same field that IDCliente
' exposes and closes with DialogResult.OK. Cancel leaves the field unchanged.
Partial Public Class frmSelezioneCliente
	Public Sub New(Optional idcliente As String = Nothing)
		' Chiamata richiesta da Progettazione Windows Form.
		InitializeComponent()

		idclientesel = idcliente

		' Wired here because comboCliente_KeyDown has no Handles clause.
		AddHandler comboCliente.KeyDown, AddressOf comboCliente_KeyDown
	End Sub

	Private idclientesel As String = Nothing
	Public Property IDCliente As String
		Get
			Return idclientesel
		End Get
		Set(value As String)
			idclientesel = value
		End Set
	End Property

	Private lstClienti As List(Of Manager.ClientiManager.Cliente) = Nothing
	Private Sub frmArticoloCF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Dim c As New Manager.ClientiManager
		lstClienti = c.elenca
		comboCliente.DataSource = lstClienti
		comboCliente.DisplayMember = "RagioneSociale"
		comboCliente.ValueMember = "IDCliente"
		c = Nothing

		' Runs after binding, so the stored ID can match a bound IDCliente value.
		If idclientesel IsNot Nothing Then
			comboCliente.Value = idclientesel
		End If
	End Sub

	Private Sub comboCliente_TextChanged(sender As Object, e As EventArgs) Handles comboCliente.TextChanged
		comboCliente.DroppedDown = False
	End Sub

	' Enter confirms the customer, as the OK button does.
	Private Sub comboCliente_KeyDown(sender As Object, e As KeyEventArgs)
		If e.KeyCode = Keys.Enter Then btnOk_Click(sender, e)
	End Sub

	Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
		DialogResult = DialogResult.Cancel
		Close()
	End Sub

	Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
		' With nothing selected, a message is shown and the dialog stays open.
		If comboCliente.SelectedItem Is Nothing Then
			frmMsgBox.MostraMessaggio("Nessun cliente selezionato", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
		Else
			idclientesel = CStr(comboCliente.Value)
			DialogResult = DialogResult.OK
			Me.Close()
		End If
	End Sub

End Class
