''' <summary>
''' Computes one of distance, speed or time from the other two values on Form1, and sets up the
''' form's labels and unit lists for each of those three modes. SetLbl1, SetLbl2 and SetLbl3 fill
''' the two unit lists for CalcWay, CalcSpeed and CalcTime in that order. The Calc function then
''' reads InputOption1 and InputOption2 and the selected list positions, converts the values to
''' kilometres and hours, and writes the result to txtCalculated. The list positions pick the
''' factors, so each SetLbl must be paired with its own Calc. The public fields are shared by all
''' calls and overwritten by each one. TimeSpanMin reads the Calculated value that a Calc left
''' behind.
''' </summary>
Module Module3
    Public Time, Speed, Way As Double
    Public SpeedUnit, TimeUnit, WayUnit As Double
    Public Calculated, IncrementVal As Double
    Dim hrs As String
    Public mHrs, mMin, mSec As String

    Function CalcWay() As Integer
        Speed = Form1.InputOption1.Value
        Time = Form1.InputOption2.Value
        ' These cases follow the order of the speed items that SetLbl1 and SetLbl3 add, so
        ' reordering those items means reordering these factors. An index with no case, such as
        ' -1, leaves SpeedUnit at whatever value the last call set.
        Select Case Form1.SelectUnit1.SelectedIndex
            Case 0
                SpeedUnit = 3.6
            Case 1
                SpeedUnit = 1
            Case 2
                SpeedUnit = 1.609
            Case 3
                SpeedUnit = 1.85
        End Select
        Select Case Form1.SelectUnit2.SelectedIndex
            Case 0
                TimeUnit = 3600
            Case 1
                TimeUnit = 60
            Case 2
                TimeUnit = 1
        End Select
        ' Speed is brought to km/h and time to hours, so the product is in km. For example, 10
        ' with index 0 and 30 with index 1 gives 10 * 3.6 * (30 / 60) = 18 km.
        Calculated = ((Speed * SpeedUnit) * (Time / TimeUnit))
        Form1.txtCalculated.Text = Calculated & " км"
    End Function

    Function CalcSpeed() As Integer
        Way = Form1.InputOption1.Value
        Time = Form1.InputOption2.Value
        Select Case Form1.SelectUnit2.SelectedIndex
            Case 0
                TimeUnit = 3600
            Case 1
                TimeUnit = 60
            Case 2
                TimeUnit = 1
        End Select
        ' Distance is brought to km: index 0 divides by 1000 and index 2 multiplies by 1.609. For
        ' example, 5000 with index 0 over 30 with time index 1 gives (5000 / 1000) / (30 / 60) =
        ' 10 km/h.
        Select Case Form1.SelectUnit1.SelectedIndex
            Case 0
                WayUnit = 1000
                Calculated = (((Way / WayUnit) / (Time / TimeUnit)))
            Case 1
                WayUnit = 1
                Calculated = (((Way / WayUnit) / (Time / TimeUnit)))
            Case 2
                WayUnit = 1.609
                Calculated = (((Way * WayUnit) / (Time / TimeUnit)))
        End Select
        Form1.txtCalculated.Text = Calculated & " км/ч"
    End Function

    Function CalcTime() As Integer
        Speed = Form1.InputOption1.Value
        Way = Form1.InputOption2.Value
        Select Case Form1.SelectUnit1.SelectedIndex
            Case 0
                SpeedUnit = 3.6
            Case 1
                SpeedUnit = 1
            Case 2
                SpeedUnit = 1.609
            Case 3
                SpeedUnit = 1.85
        End Select
        Select Case Form1.SelectUnit2.SelectedIndex
            Case 0
                WayUnit = 1000
                ' Kilometres divided by km/h give hours, and multiplying by 3600 gives seconds.
                ' For example, 5000 with index 0 at a speed of 1 with index 1 gives 5 / 1 * 3600 =
                ' 18000 s, which the split below shows as "5:0:00".
                Calculated = (((Way / WayUnit) / (Speed * SpeedUnit)) * 3600)
            Case 1
                WayUnit = 1
                Calculated = (((Way / WayUnit) / (Speed * SpeedUnit)) * 3600)
            Case 2
                WayUnit = 1.609
                Calculated = (((Way * WayUnit) / (Speed * SpeedUnit)) * 3600)
        End Select

        ' A speed of 0 gives Infinity, or NaN with a distance of 0, which has no hours, minutes and
        ' seconds to split into, so it is shown as it is, as CalcSpeed shows its own.
        If Double.IsInfinity(Calculated) Or Double.IsNaN(Calculated) Then
            Form1.txtCalculated.Text = Calculated & " часа:мин:сек"
            Exit Function
        End If

        ' Splits the seconds into hours, minutes and seconds, and the seconds keep their fraction.
        ' Fix drops the fraction of the hours and minutes, so 59.6 s stays 0 minutes. With the "0"
        ' pad, 1800 s shows as "0:30:00".
        mHrs = Fix(Calculated / 3600)
        mMin = Fix((Calculated - (mHrs * 3600)) / 60)
        mSec = (Calculated - (mHrs * 3600 + mMin * 60))
        If mSec < 10 Then
            mSec = "0" & mSec
        End If
        ' Only the first two characters are kept, so "12.75" becomes "12".
        If mSec.Length > 4 Then
            mSec = mSec.Substring(0, 2)
        End If
        hrs = (mHrs & ":" & mMin & ":" & mSec)
        Form1.txtCalculated.Text = hrs & " часа:мин:сек"
    End Function

    Function TimeSpanMin() As Integer
        ' Calculated is read as hours here. The conversion to Integer rounds to the nearest
        ' minute, and a value beyond the Integer range throws an overflow.
        Dim mintRes As Integer = Calculated * 60
        ' TimeSpan.Hours wraps at 24, so 24 is added back for each whole day, and 1500 min gives
        ' "25:0:0" and 3000 min "50:0:0".
        If mintRes >= 1440 Then
            ' Minutes past 59 roll into hours, and the parts get no zero pads, so 90 minutes gives
            ' "1:30:0". Seconds are always 0, and the result goes only into the private hrs field,
            ' not onto the form.
            Dim span As New TimeSpan(0, mintRes, 0)
            hrs = String.Format("{0}:{1}:{2}", 24 * span.Days + span.Hours, span.Minutes, span.Seconds)
        Else
            Dim span As New TimeSpan(0, mintRes, 0)
            hrs = String.Format("{0}:{1}:{2}", span.Hours, span.Minutes, span.Seconds)
        End If
    End Function

    Function SetLbl1() As Integer
        ' Any step that fails is skipped and the rest still run.
        On Error Resume Next
        Form1.lblinp1.Text = "Скорост :"
        Form1.lblinp2.Text = "Време :"
        Form1.lblres.Text = "Път = "
        ' The lists are cleared first so that a repeat call does not stack a second set of items.
        ' Index 1 is then chosen as the default in both lists.
        Form1.SelectUnit1.Items.Clear()
        Form1.SelectUnit2.Items.Clear()
        Form1.SelectUnit1.Items.Add("м/сек")
        Form1.SelectUnit1.Items.Add("км/ч")
        Form1.SelectUnit1.Items.Add("миля/ч")
        Form1.SelectUnit1.Items.Add("възел")
        Form1.SelectUnit1.SelectedIndex = 1
        Form1.SelectUnit2.Items.Add("сек")
        Form1.SelectUnit2.Items.Add("мин")
        Form1.SelectUnit2.Items.Add("час")
        Form1.SelectUnit2.SelectedIndex = 1
        ' With CheckBox4 checked, switching to this mode also resets both inputs to 0.
        If Form1.CheckBox4.Checked = True Then
            Form1.InputOption1.Value = 0
            Form1.InputOption2.Value = 0
        End If
    End Function

    Function SetLbl2() As Integer
        On Error Resume Next
        Form1.lblinp1.Text = "Път (изминат) :"
        Form1.lblinp2.Text = "Време :"
        Form1.lblres.Text = "Скорост = "
        Form1.SelectUnit1.Items.Clear()
        Form1.SelectUnit2.Items.Clear()
        ' The order of meters, kilometres and miles matches CalcSpeed's WayUnit cases 0 to 2, and
        ' this list has no fourth item.
        Form1.SelectUnit1.Items.Add("метра")
        Form1.SelectUnit1.Items.Add("километра")
        Form1.SelectUnit1.Items.Add("миля")
        Form1.SelectUnit1.SelectedIndex = 1
        Form1.SelectUnit2.Items.Add("сек")
        Form1.SelectUnit2.Items.Add("мин")
        Form1.SelectUnit2.Items.Add("час")
        Form1.SelectUnit2.SelectedIndex = 1
        If Form1.CheckBox4.Checked = True Then
            Form1.InputOption1.Value = 0
            Form1.InputOption2.Value = 0
        End If
    End Function

    Function SetLbl3() As Integer
        On Error Resume Next
        Form1.lblinp1.Text = "Скорост :"
        Form1.lblinp2.Text = "Път (изминат) :"
        Form1.lblres.Text = "Време = "
        Form1.SelectUnit1.Items.Clear()
        Form1.SelectUnit2.Items.Clear()
        Form1.SelectUnit1.Items.Add("м/сек")
        Form1.SelectUnit1.Items.Add("км/ч")
        Form1.SelectUnit1.Items.Add("миля/ч")
        Form1.SelectUnit1.Items.Add("възел")
        Form1.SelectUnit1.SelectedIndex = 1
        ' Here the distance list goes into SelectUnit2, matching CalcTime's WayUnit cases. The
        ' speed list keeps the same order as in SetLbl1.
        Form1.SelectUnit2.Items.Add("метра")
        Form1.SelectUnit2.Items.Add("километра")
        Form1.SelectUnit2.Items.Add("миля")
        Form1.SelectUnit2.SelectedIndex = 1
        If Form1.CheckBox4.Checked = True Then
            Form1.InputOption1.Value = 0
            Form1.InputOption2.Value = 0
        End If
    End Function

End Module
