' A dialog that previews and then writes a payment schedule for one document, identified by
' DocCode, into the Cashbook table. The caller sets PaymentTotal, Prepayment and DocCode before
' showing it, because Load reads all three. Changes to the count, interval or start date rebuild a
' list of payment dates. Confirming inserts one row per date, then stores a per-payment amount for
' the document.
Imports Digital.Utils
Imports Digital.Utils.Utils

Public Class PrepaymentScheduleDialog


	Private Const DFM As String = "#,##0.00"
	Private PaymentTotalValue As Double
	Private PrepaymentValue As Double

	Private NmcValue As Integer
	Private DocValue As Integer

	Private Sub PrepaymentScheduleDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		ReloadData()

	End Sub


	Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click

		' Answering No returns early and leaves the dialog open with nothing written.
		If AppHelper.ShowFormattedMessage("Вы желаете провести создание графика ", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "", New String() {CStr(NumberBox1.Value)}) = MsgBoxResult.No Then Return

		CreateSchedule()

		DialogResult = DialogResult.OK
		Close()

	End Sub


	Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.Click

		DialogResult = DialogResult.Cancel
		Close()

	End Sub


	Private Sub NumberBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumberBox1.LostFocus

		' Puts 1 back into an emptied box so the payment count is never blank when the schedule is
		' built.
		If NumberBox1.Text = String.Empty Then NumberBox1.Text = 1

	End Sub


	Private Sub NumberBox1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumberBox1.ValueChanged

		RecalculatePayments()

	End Sub

	Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

		RecalculatePayments()

	End Sub

	Private Sub DateBox1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateBox1.ValueChanged

		RecalculatePayments()

	End Sub


	Private Sub RecalculatePayments()

		' Needed because ReloadData sets DateBox1 before ComboBox1 has items, so that ValueChanged
		' fires with no interval selected.
		If ComboBox1.SelectedItem Is Nothing Then Return

		Dim interval As Int32 = CType(ComboBox1.SelectedItem, Digital.Controls.ItemObject).Data
		' The last date is the start plus (count - 1) × interval days, e.g. 4 payments at
		' interval 30 gives 90 days.
		LastDateLabel.Text = DateAdd(DateInterval.Day, System.Convert.ToDouble((NumberBox1.Value - 1) * interval), DateBox1.Value)

		ListBox1.Items.Clear()

		' Dates are start + (i - 1) × interval, the same dates CreateSchedule writes with its
		' zero-based loop, so the preview matches the rows created.
		For i As Integer = 1 To System.Convert.ToInt32(NumberBox1.Value)
			Dim dte As Date = DateAdd(DateInterval.Day, (i - 1) * interval, DateBox1.Value)
			ListBox1.Items.Add(dte.ToShortDateString)
		Next

	End Sub

	Private Sub CreateSchedule()

		Dim db As New Digital.Database.DBase
		Cursor = Cursors.WaitCursor

		db.Start(Digital.ApplicationData.DbEnv)

		Dim d As Double
		Dim interval As Int32 = CType(ComboBox1.SelectedItem, Digital.Controls.ItemObject).Data
		' Each inserted row takes the next consecutive number from this starting value, since doc
		' is incremented once per iteration.
		Dim doc As Integer = AppHelper.GetNextSequence("Cashbook")

		For i As Integer = 0 To System.Convert.ToInt32(NumberBox1.Value - 1)
			Dim dt0 As Int32 = 0
			Dim id As Integer = 0

			Dim dt As Date = DateAdd(DateInterval.Day, i * interval, DateBox1.Value)
			' The year and the id stay 0 unless the payment falls in the current calendar year.
			If dt.Year = Today.Year Then
				dt0 = Today.Year
				id = AppHelper.GetOrCreateId(dt0)
			End If

			' Builds 14 digits: NMC (2), DocCode mod 10000 (4), two-digit year (2), month (2) and
			' doc mod 10000 (4). For example, DocCode 12345 contributes "2345".
			Dim accid As String = Format(NmcValue, "00") & Format(DocValue Mod 10000, "0000") & Format(CInt(dt.Year.ToString.Substring(2)), "00") & Format(dt.Month, "00") & Format(doc Mod 10000, "0000")
			' The remainder mod 93 is 0–92, so the "00" format always appends exactly two check
			' digits, giving 16 in all.
			Dim chk As Int32 = CLng(accid) Mod 93
			accid = accid & chk.ToString("00")

			Dim cm As String = _
				"INSERT INTO Cashbook ([NMC],[MOL],[YEAR],[ID],[DOC],[DTOP],[TIMEOP],[PAYM_DATE]," & _
				"[DATECLOSE],[STATUS],[PROF]) " & _
				"VALUES("
			cm = cm & doc & "," & dt0 & "," & id & ",'" & accid & "'," & (i + 1) & ",'" & _
				Date.Today.ToString("yyyyMMdd") & "','" & dt.ToString("yyyyMMdd") & "','" & AppHelper.Translate("Priced") & "'," & DocValue & ")"
			db.Execute(cm)
			doc += 1
		Next

		Dim total As Int32 = CInt(NumberBox1.Value)

		Dim query As String = "SELECT COUNT(*) FROM Cashbook WHERE DocCode=" & DocCode
		Dim has As String = GetItem(query)

		query = "SELECT PaymentData FROM Cashbook WHERE DocCode=" & DocCode
		db.SQL(query)
		' An empty count result reads the Prepayment column, and otherwise the PaymentTotal
		' column.
		d = CDblEx(IIf(has = String.Empty, db.GetValue("Prepayment"), db.GetValue("PaymentTotal")))

		' Replacing the comma keeps the decimal point valid in the SQL literal when the current
		' culture writes numbers with commas.
		query = "UPDATE Cashbook SET PaymentData=" & d.ToString.Replace(",", ".") & " WHERE DocCode =" & DocCode
		Digital.Utils.Utils.ExecuteQuery(query)

		query = "SELECT PaymentData FROM Cashbook WHERE DocCode=" & DocCode
		db.SQL(query)
		d = CDblEx(IIf(has = String.Empty, db.GetValue("Prepayment"), db.GetValue("PaymentTotal")))
		' Splits what remains after the prepayment across the payments. For example, (1200 − 200)
		' / 4 gives 250 per payment.
		d = (d - Prepayment) / total

		query = "UPDATE Cashbook SET PaymentPerMonth=" & d.ToString.Replace(",", ".") & " WHERE DocCode=" & DocCode
		Digital.Utils.Utils.ExecuteQuery(query)

		Cursor = Cursors.Arrow
		AppHelper.ShowFormattedMessage("Создано платежей: ", MsgBoxStyle.Information, "", New String() {total.ToString()})

	End Sub


	Private Sub ReloadData()

		Dim query As String

		AppHelper.TranslateForm(Me)

		TotalLabel.Text = PaymentTotal.ToString(DFM)
		PrepaymentLabel.Text = Prepayment.ToString(DFM)
		LastDateLabel.Text = String.Empty
		DateBox1.Value = Date.Today

		' NmcValue supplies the first two digits of every account id built in CreateSchedule.
		query = "SELECT NMC FROM Cashbook WHERE DocCode = " & DocCode
		NmcValue = CIntEx(GetItem(query))

		ComboBox1.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("3875"), "30"))
		ComboBox1.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("3877"), "31"))
		ComboBox1.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("3892"), "91"))
		ComboBox1.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("3855"), "182"))
		ComboBox1.Items.Add(New Digital.Controls.ItemObject(AppHelper.Translate("3816"), "365"))
		' Selecting the first entry raises SelectedIndexChanged, which fills the initial preview.
		' Each item's Data is the number of days between payments.
		ComboBox1.SelectedIndex = 0

	End Sub

	Public Property PaymentTotal() As Double
		Get
			Return PaymentTotalValue
		End Get
		Set(ByVal value As Double)
			PaymentTotalValue = value
		End Set
	End Property


	Public Property Prepayment() As Double
		Get
			Return PrepaymentValue
		End Get
		Set(ByVal value As Double)
			PrepaymentValue = value
		End Set
	End Property


	Public Property DocCode() As Int32
		Get
			Return DocValue
		End Get
		Set(ByVal value As Int32)
			DocValue = value
		End Set
	End Property

End Class
