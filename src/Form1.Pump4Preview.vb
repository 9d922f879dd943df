Imports System.Data.OleDb
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Splits the daily volume in NumericUpDown23 into the dose count chosen in ComboBox11. It
    ''' writes the per-dose amount to Label175 and the schedule to Label78, one dose per line
    ''' separated by vbCr.
    ''' </summary>
    Private Sub kanal4()
        Dim sum As Integer, count As String
        Dim result As Integer
        Dim hour5, hour4, hour3, hour2, hour1, hour, hour6, hour7 As String
        Dim jamke1, jamke2, jamke3, jamke4, jamke5, jamke6, jamke7, jamke8, jamke9, jamke10, jamke11, jamke12 As String
        Dim jamke13, jamke14, jamke15, jamke16, jamke17, jamke18, jamke19, jamke20, jamke21, jamke22 As String
        Dim jamke23, jamke24, jamke25, jamke26, jamke27, jamke28, jamke29, jamke30, jamke31, jamke32, jamke33 As String
        Dim jamke34, jamke35, jamke36, jamke37, jamke38, jamke39 As String
        ' Index order sets the dose count: 0 to 7 give 1, 2, 4, 6, 12, 24, 5 and 11 doses. Any
        ' other index, including -1 when nothing is selected, leaves both labels as they were.
        Select Case ComboBox11.SelectedIndex
            Case 0
                ' The Decimal times 100 is narrowed to Integer with round-half-to-even, keeping
                ' hundredths of a millilitre. A volume above 21474836.47 overflows Integer and
                ' throws OverflowException.
                sum = NumericUpDown23.Value * 100
                ' The / operator gives a Double that is rounded back to Integer, so this rounds to
                ' the nearest hundredth rather than truncating. For six doses of 10 ml, 1000 / 6 =
                ' 166.67 is stored as 167.
                result = sum / 1
                ' Dividing by 100 restores millilitres with at most two decimals, so 167 becomes
                ' "1.67". The text uses the current culture's decimal separator.
                count = result / 100
                Label175.Text = count
                ' Label175.Text is read back into every schedule line, so it must be assigned
                ' before the lines are built.
                Label78.Text = DateTimePicker13.Value.ToShortTimeString + " / " + Label175.Text + "ml"
            Case 1
                sum = NumericUpDown23.Value * 100
                result = sum / 2
                count = result / 100
                Label175.Text = count

                ' DateTimePicker5 is used here only as a scratch value. Each time is offset from
                ' DateTimePicker13, not from the previous dose, so errors can't accumulate.
                ' ToShortTimeString drops the date, so a dose past midnight shows as an early
                ' clock time: 20:00 plus 12 hours reads 08:00. Setting Value throws
                ' ArgumentOutOfRangeException if the result falls outside MinDate or MaxDate.
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(12)
                hour = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"

                Label78.Text = DateTimePicker13.Value.ToShortTimeString + " / " + Label175.Text + "ml" + vbCr + hour
            Case 2
                sum = NumericUpDown23.Value * 100
                result = sum / 4
                count = result / 100
                Label175.Text = count

                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(6)
                hour1 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(12)
                hour2 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(18)
                hour3 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                Label78.Text = DateTimePicker13.Value.ToShortTimeString + " / " + Label175.Text + "ml" + vbCr + hour1 + vbCr + hour2 + vbCr + hour3
            Case 3
                sum = NumericUpDown23.Value * 100
                result = sum / 6
                count = result / 100
                Label175.Text = count

                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(4)
                jamke1 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(8)
                jamke2 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(12)
                jamke3 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(16)
                jamke4 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(20)
                jamke5 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                Label78.Text = DateTimePicker13.Value.ToShortTimeString + " / " + Label175.Text + "ml" + vbCr + jamke1 + vbCr + jamke2 + vbCr + jamke3 + vbCr + jamke4 + vbCr + jamke5
            Case 4
                sum = NumericUpDown23.Value * 100
                result = sum / 12
                count = result / 100
                Label175.Text = count

                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(2)
                jamke6 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(4)
                jamke7 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(6)
                jamke8 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(8)
                jamke9 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(10)
                jamke10 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(12)
                jamke11 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(14)
                jamke12 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(16)
                jamke13 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(18)
                jamke14 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(20)
                jamke15 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(22)
                jamke16 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"

                Label78.Text = DateTimePicker13.Value.ToShortTimeString + " / " + Label175.Text + "ml" + vbCr + jamke6 + vbCr + jamke7 + vbCr + jamke8 + vbCr + jamke9 + vbCr + jamke10 + vbCr + jamke11 + vbCr + jamke12 + vbCr + jamke13 + vbCr + jamke14 + vbCr + jamke15 + vbCr + jamke16

            Case 5
                sum = NumericUpDown23.Value * 100
                result = sum / 24
                count = result / 100
                Label175.Text = count

                ' With 24 hourly doses the full list isn't built. Only the first time and the
                ' per-dose amount are shown.
                Label78.Text = "First dose:" + vbCr + DateTimePicker13.Value.ToShortTimeString + vbCr + "+ every hour" + vbCr + Label175.Text + "ml"
            Case 6
                sum = NumericUpDown23.Value * 100
                result = sum / 5
                count = result / 100
                Label175.Text = count
                ' This schedule and the next space doses one hour apart instead of across the
                ' whole day. Five doses end four hours after the first, and eleven doses end ten
                ' hours after it.
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(1)
                jamke21 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(2)
                jamke22 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(3)
                jamke23 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(4)
                jamke24 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                Label78.Text = DateTimePicker13.Value.ToShortTimeString + " / " + Label175.Text + "ml" + vbCr + jamke21 + vbCr + jamke22 + vbCr + jamke23 + vbCr + jamke24 + vbCr
            Case 7
                sum = NumericUpDown23.Value * 100
                result = sum / 11
                count = result / 100
                Label175.Text = count
                'first dose to last dose
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(1)
                jamke25 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(2)
                jamke26 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(3)
                jamke27 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(4)
                jamke28 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(5)
                jamke29 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(6)
                jamke30 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(7)
                jamke31 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(8)
                jamke32 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(9)
                jamke33 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(10)
                jamke34 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"

                Label78.Text = DateTimePicker13.Value.ToShortTimeString + " / " + Label175.Text + "ml" + vbCr + jamke25 + vbCr + jamke26 + vbCr + jamke27 + vbCr + jamke28 + vbCr + jamke29 + vbCr + jamke30 + vbCr + jamke31 + vbCr + jamke32 + vbCr + jamke33 + vbCr + jamke34 + vbCr
        End Select
    End Sub

    ''' <summary>
    ''' Recalculates when the volume changes. This handler listens to NumericUpDown23.ValueChanged
    ''' alone.
    ''' </summary>
    Private Sub TextBox12_TextChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown23.ValueChanged
        kanal4()
    End Sub

    Private Sub DateTimePicker13_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker13.ValueChanged
        kanal4()
    End Sub

    Private Sub DateTimePicker12_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker12.ValueChanged

    End Sub

End Class
