' Builds a dosing preview: the total volume in NumericUpDown23 is split into equal doses according
' to the schedule chosen in ComboBox11, and each dose time is counted in whole hours from the
' start time in DateTimePicker13. The per-dose volume is written to Label175, and the schedule
' goes to Label78 as one "time / volume" line per dose, separated by carriage returns.
' DateTimePicker5 holds each computed time in turn, so afterwards its Value is the last dose time.
' A change to the volume or to the start time reruns the whole calculation.
Imports System.Data.OleDb
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each case follows the same steps. It scales the volume by 100 into an Integer, divides by
    ''' the dose count, then divides by 100 again, which leaves the per-dose volume rounded to two
    ''' decimals. Label175 must be set before any line is built because every schedule line reads
    ''' its text back.
    ''' </summary>
    Private Sub kanal4()
        ' count is a String, so the Double from result / 100 becomes text using the current
        ' culture's decimal separator.
        Dim sum As Integer, count As String
        Dim result As Integer
        ' Each case fills only its own set of line variables and joins them inside that same case.
        Dim hour5, hour4, hour3, hour2, hour1, hour, hour6, hour7 As String
        Dim doseLine1, doseLine2, doseLine3, doseLine4, doseLine5, doseLine6, doseLine7, doseLine8, doseLine9, doseLine10, doseLine11, doseLine12 As String
        Dim doseLine13, doseLine14, doseLine15, doseLine16, doseLine17, doseLine18, doseLine19, doseLine20, doseLine21, doseLine22 As String
        Dim doseLine23, doseLine24, doseLine25, doseLine26, doseLine27, doseLine28, doseLine29, doseLine30, doseLine31, doseLine32, doseLine33 As String
        Dim doseLine34, doseLine35, doseLine36, doseLine37, doseLine38, doseLine39 As String
        ' SelectedIndex sets the number of doses: 0 gives 1, 1 gives 2, 2 gives 4, 3 gives 6, 4
        ' gives 12, 5 gives 24, 6 gives 5 and 7 gives 11. Any other index, including -1 when
        ' nothing is selected, matches no case and leaves both labels as they were.
        Select Case ComboBox11.SelectedIndex
            Case 0
                ' Assigning the Decimal product to an Integer rounds to the nearest hundredth,
                ' with halves going to the even number. For example, 12.345 becomes 1234.
                sum = NumericUpDown23.Value * 100
                ' With a single dose the whole volume is shown. Dividing by 1 keeps the same
                ' rounding path as the other cases.
                result = sum / 1
                count = result / 100
                Label175.Text = count
                Label78.Text = DateTimePicker13.Value.ToShortTimeString + " / " + Label175.Text + "ml"
            Case 1
                sum = NumericUpDown23.Value * 100
                result = sum / 2
                count = result / 100
                Label175.Text = count

                ' ToShortTimeString drops the date, so a dose that falls past midnight shows only
                ' its clock time.
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(12)
                hour = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"

                Label78.Text = DateTimePicker13.Value.ToShortTimeString + " / " + Label175.Text + "ml" + vbCr + hour
            Case 2
                sum = NumericUpDown23.Value * 100
                ' Example: 10 ml gives sum 1000, result 250 and count 2.5. The four lines at the
                ' start, +6 h, +12 h and +18 h each read 2.5ml.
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
                ' Example with 10 ml: 1000 / 6 = 166.67, which is stored in result as 167. Each of
                ' the six doses shows 1.67 ml, so the doses together show 10.02 ml.
                result = sum / 6
                count = result / 100
                Label175.Text = count

                ' With doses 4 hours apart, the start line plus five offsets from 4 to 20 hours
                ' gives six lines.
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(4)
                doseLine1 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(8)
                doseLine2 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(12)
                doseLine3 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(16)
                doseLine4 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(20)
                doseLine5 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                Label78.Text = DateTimePicker13.Value.ToShortTimeString + " / " + Label175.Text + "ml" + vbCr + doseLine1 + vbCr + doseLine2 + vbCr + doseLine3 + vbCr + doseLine4 + vbCr + doseLine5
            Case 4
                sum = NumericUpDown23.Value * 100
                ' Example: 12 ml gives 1200 / 12 = 100, so each of the twelve lines reads 1ml.
                result = sum / 12
                count = result / 100
                Label175.Text = count

                ' Two-hour spacing gives the start line plus eleven offsets from 2 to 22 hours.
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(2)
                doseLine6 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(4)
                doseLine7 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(6)
                doseLine8 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(8)
                doseLine9 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(10)
                doseLine10 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(12)
                doseLine11 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(14)
                doseLine12 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(16)
                doseLine13 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(18)
                doseLine14 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(20)
                doseLine15 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(22)
                doseLine16 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"

                Label78.Text = DateTimePicker13.Value.ToShortTimeString + " / " + Label175.Text + "ml" + vbCr + doseLine6 + vbCr + doseLine7 + vbCr + doseLine8 + vbCr + doseLine9 + vbCr + doseLine10 + vbCr + doseLine11 + vbCr + doseLine12 + vbCr + doseLine13 + vbCr + doseLine14 + vbCr + doseLine15 + vbCr + doseLine16

            Case 5
                sum = NumericUpDown23.Value * 100
                ' No list is built for 24 hourly doses. Label78 shows the first time, a note that
                ' a dose follows every hour, and the per-dose volume. For example, 24 ml gives
                ' 2400 / 24 = 100, so 1ml.
                result = sum / 24
                count = result / 100
                Label175.Text = count

                Label78.Text = "First dose:" + vbCr + DateTimePicker13.Value.ToShortTimeString + vbCr + "+ every hour" + vbCr + Label175.Text + "ml"
            Case 6
                sum = NumericUpDown23.Value * 100
                ' Five doses one hour apart: the start line plus offsets of 1 to 4 hours. Example:
                ' 10 ml gives 1000 / 5 = 200, so 2ml per line.
                result = sum / 5
                count = result / 100
                Label175.Text = count
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(1)
                doseLine21 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(2)
                doseLine22 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(3)
                doseLine23 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(4)
                doseLine24 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                Label78.Text = DateTimePicker13.Value.ToShortTimeString + " / " + Label175.Text + "ml" + vbCr + doseLine21 + vbCr + doseLine22 + vbCr + doseLine23 + vbCr + doseLine24 + vbCr
            Case 7
                sum = NumericUpDown23.Value * 100
                ' Example with 10 ml: 1000 / 11 = 90.9, which rounds to 91, so each line reads
                ' 0.91ml.
                result = sum / 11
                count = result / 100
                Label175.Text = count
                'first dose to last dose
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(1)
                ' Offsets run from 1 to 10 hours, which gives ten lines after the start line for
                ' eleven doses in all.
                doseLine25 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(2)
                doseLine26 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(3)
                doseLine27 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(4)
                doseLine28 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(5)
                doseLine29 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(6)
                doseLine30 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(7)
                doseLine31 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(8)
                doseLine32 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(9)
                doseLine33 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"
                DateTimePicker5.Value = DateTimePicker13.Value.AddHours(10)
                doseLine34 = DateTimePicker5.Value.ToShortTimeString + " / " + Label175.Text + "ml"

                Label78.Text = DateTimePicker13.Value.ToShortTimeString + " / " + Label175.Text + "ml" + vbCr + doseLine25 + vbCr + doseLine26 + vbCr + doseLine27 + vbCr + doseLine28 + vbCr + doseLine29 + vbCr + doseLine30 + vbCr + doseLine31 + vbCr + doseLine32 + vbCr + doseLine33 + vbCr + doseLine34 + vbCr
        End Select
    End Sub

    ''' <summary>
    ''' This handler is wired to NumericUpDown23.ValueChanged, so every change to the total volume
    ''' recomputes both the per-dose volume and the schedule.
    ''' </summary>
    Private Sub TextBox12_TextChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown23.ValueChanged
        kanal4()
    End Sub

    ''' <summary>
    ''' A new start time shifts every dose line, so the preview is rebuilt from the current volume
    ''' and schedule choice.
    ''' </summary>
    Private Sub DateTimePicker13_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker13.ValueChanged
        kanal4()
    End Sub

    Private Sub DateTimePicker12_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker12.ValueChanged

    End Sub

End Class
