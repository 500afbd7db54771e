''' <summary>
''' Works out a cricket age group from a birth date and a season picked in four drop-down lists.
''' Each list's change handler marks that list as chosen and calls Calculate_Age_Group. Once all
''' four lists are chosen and the day fits the month, it fixes the season year, sets fifteen cut-off
''' dates from it, converts the chosen birth date and picks the band the date falls in, showing the
''' result in lbl_Age_Group. The cut-off fields and Age_Entered are shared state, rewritten on every
''' recalculation, so Populate_Age_Limits and Calculate_Age_Entered must run before
''' Select_Age_Group. A check box keeps the window above others.
''' </summary>
Public Class frm_Cricket

    Private Start_Of_School_Year As Date
    Private Age_Entered As Date

    ''' <summary>
    ''' Each flag is set True by its own list's change handler and stays True afterwards. All four
    ''' together gate Calculate_Age_Group.
    ''' </summary>
    Private Day_Selected As Boolean
    Private Month_Selected As Boolean
    Private Year_Selected As Boolean
    Private Season_Selected As Boolean


    ''' <summary>
    ''' These hold one cut-off per band, the day 1/9 of the season year minus the band number. U21
    ''' is therefore the earliest date and U7 the latest, and each band lies between two
    ''' neighbouring cut-offs.
    ''' </summary>
    Private U7_Year_Date As Date
    Private U8_Year_Date As Date
    Private U9_Year_Date As Date
    Private U10_Year_Date As Date
    Private U11_Year_Date As Date
    Private U12_Year_Date As Date
    Private U13_Year_Date As Date
    Private U14_Year_Date As Date
    Private U15_Year_Date As Date
    Private U16_Year_Date As Date
    Private U17_Year_Date As Date
    Private U18_Year_Date As Date
    Private U19_Year_Date As Date
    Private U20_Year_Date As Date
    Private U21_Year_Date As Date

    ''' <summary>
    ''' Season_Year is untyped, and subtraction binds tighter than &amp;, so the year is computed
    ''' before the string is joined. For season year S, U12_Year_Date becomes 1/9 of S - 12.
    ''' </summary>
    Private Sub Populate_Age_Limits(ByVal Season_Year)
        U7_Year_Date = "#1/9/" & Season_Year - 7 & "#"
        U8_Year_Date = "#1/9/" & Season_Year - 8 & "#"
        U9_Year_Date = "#1/9/" & Season_Year - 9 & "#"
        U10_Year_Date = "#1/9/" & Season_Year - 10 & "#"
        U11_Year_Date = "#1/9/" & Season_Year - 11 & "#"
        U12_Year_Date = "#1/9/" & Season_Year - 12 & "#"
        U13_Year_Date = "#1/9/" & Season_Year - 13 & "#"
        U14_Year_Date = "#1/9/" & Season_Year - 14 & "#"
        U15_Year_Date = "#1/9/" & Season_Year - 15 & "#"
        U16_Year_Date = "#1/9/" & Season_Year - 16 & "#"
        U17_Year_Date = "#1/9/" & Season_Year - 17 & "#"
        U18_Year_Date = "#1/9/" & Season_Year - 18 & "#"
        U19_Year_Date = "#1/9/" & Season_Year - 19 & "#"
        U20_Year_Date = "#1/9/" & Season_Year - 20 & "#"
        U21_Year_Date = "#1/9/" & Season_Year - 21 & "#"
    End Sub

    ''' <summary>
    ''' Builds the date as day/month/year, so it relies on the same day-first reading as the
    ''' cut-offs. A day the month lacks, such as 31 April, would make the conversion to Date throw,
    ''' so Calculate_Age_Group does not call this for one.
    ''' </summary>
    Private Sub Calculate_Age_Entered()
        Age_Entered = "#" & cmbo_Day.SelectedItem & "/" & cmbo_Month.SelectedIndex + 1 & "/" & cmbo_Year.SelectedItem & "#"
    End Sub

    ''' <summary>
    ''' Walks the bands from oldest to youngest, each test being the half-open range from its own
    ''' cut-off up to, but not including, the next younger band's cut-off. The ranges never overlap
    ''' because the cut-offs rise by one year each.
    ''' </summary>
    Private Sub Select_Age_Group()
        Dim Temp_Age_Group As String = "Senior"

        ' A birth date exactly on a band's cut-off belongs to that band. One day earlier falls
        ' into the next older band, e.g. on the U12 cut-off gives U12, the day before gives U13.
        If (Age_Entered >= U21_Year_Date) And (Age_Entered < U20_Year_Date) Then
            Temp_Age_Group = "U21"
        Else
            If (Age_Entered >= U20_Year_Date) And (Age_Entered < U19_Year_Date) Then
                Temp_Age_Group = "U20"
            Else
                If (Age_Entered >= U19_Year_Date) And (Age_Entered < U18_Year_Date) Then
                    Temp_Age_Group = "U19"
                Else
                    If (Age_Entered >= U18_Year_Date) And (Age_Entered < U17_Year_Date) Then
                        Temp_Age_Group = "U18"
                    Else
                        If (Age_Entered >= U17_Year_Date) And (Age_Entered < U16_Year_Date) Then
                            Temp_Age_Group = "U17"
                        Else
                            If (Age_Entered >= U16_Year_Date) And (Age_Entered < U15_Year_Date) Then
                                Temp_Age_Group = "U16"
                            Else
                                If (Age_Entered >= U15_Year_Date) And (Age_Entered < U14_Year_Date) Then
                                    Temp_Age_Group = "U15"
                                Else
                                    If (Age_Entered >= U14_Year_Date) And (Age_Entered < U13_Year_Date) Then
                                        Temp_Age_Group = "U14"
                                    Else
                                        If (Age_Entered >= U13_Year_Date) And (Age_Entered < U12_Year_Date) Then
                                            Temp_Age_Group = "U13"
                                        Else
                                            If (Age_Entered >= U12_Year_Date) And (Age_Entered < U11_Year_Date) Then
                                                Temp_Age_Group = "U12"
                                            Else
                                                If (Age_Entered >= U11_Year_Date) And (Age_Entered < U10_Year_Date) Then
                                                    Temp_Age_Group = "U11"
                                                Else
                                                    If (Age_Entered >= U10_Year_Date) And (Age_Entered < U9_Year_Date) Then
                                                        Temp_Age_Group = "U10"
                                                    Else
                                                        If (Age_Entered >= U9_Year_Date) And (Age_Entered < U8_Year_Date) Then
                                                            Temp_Age_Group = "U9"
                                                        Else
                                                            If (Age_Entered >= U8_Year_Date) And (Age_Entered < U7_Year_Date) Then
                                                                Temp_Age_Group = "U8"
                                                            Else
                                                                ' U7 has no upper bound, so any date on or after its
                                                                ' cut-off lands here. A date before the U21 cut-off
                                                                ' matches no test and keeps "Senior".
                                                                If (Age_Entered >= U7_Year_Date) Then
                                                                    Temp_Age_Group = "U7"
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' The label is overwritten on each call, so it always shows the latest choice.
        lbl_Age_Group.Text = Temp_Age_Group
    End Sub

    Private Sub Calculate_Age_Group()
        Dim Season_Year As Integer

        ' Nothing is worked out until all four lists have been chosen at least once, and while the
        ' day is one its month lacks. This avoids reading a SelectedItem that is still Nothing.
        If Day_Selected And Month_Selected And Year_Selected And Season_Selected AndAlso cmbo_Day.SelectedItem <= Date.DaysInMonth(cmbo_Year.SelectedItem, cmbo_Month.SelectedIndex + 1) Then
            ' Season items are last year, this year and next year at indexes 0 to 2, so
            ' subtracting 1 from the index makes Season_Year equal the chosen item, e.g. index 2
            ' gives the current year plus 1.
            Season_Year = Date.Now.Year + (cmbo_Season.SelectedIndex - 1)
            Start_Of_School_Year = "#1/9/" & Season_Year & "#"
            Populate_Age_Limits(Season_Year)
            Calculate_Age_Entered()
            Select_Age_Group()
        Else
            ' Clearing the label stops a stale group showing while the choice is incomplete or the
            ' day does not exist.
            lbl_Age_Group.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Filling the lists adds items without selecting any, so no change handler fires here and the
    ''' flags stay False until the user picks.
    ''' </summary>
    Private Sub frm_Cricket_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Populate_Combos()
        Day_Selected = False
        Month_Selected = False
        Year_Selected = False
    End Sub

    Private Sub Populate_Combos()
        Dim Today As Date = Date.Now
        Dim Temp_Index As Integer

        ' The day list always offers 1 to 31 whatever the month. Impossible days are caught later
        ' in Calculate_Age_Group, not here.
        For Temp_Index = 1 To 31
            cmbo_Day.Items.Add(Temp_Index)
        Next

        cmbo_Month.Items.Add("January")
        cmbo_Month.Items.Add("February")
        cmbo_Month.Items.Add("March")
        cmbo_Month.Items.Add("April")
        cmbo_Month.Items.Add("May")
        cmbo_Month.Items.Add("June")
        cmbo_Month.Items.Add("July")
        cmbo_Month.Items.Add("August")
        cmbo_Month.Items.Add("September")
        cmbo_Month.Items.Add("October")
        cmbo_Month.Items.Add("November")
        cmbo_Month.Items.Add("December")

        ' Years run from the current year back 30 years, newest first, giving 31 entries. Birth
        ' dates older than that cannot be chosen.
        For Temp_Index = Today.Year To Today.Year - 30 Step -1
            cmbo_Year.Items.Add(Temp_Index)
        Next

        ' The season list holds exactly three years, centred on the current one.
        ' Calculate_Age_Group depends on this layout.
        For Temp_Index = Today.Year - 1 To Today.Year + 1
            cmbo_Season.Items.Add(Temp_Index)
        Next
    End Sub

    ''' <summary>
    ''' All four list handlers follow the same pattern, so changing any one list recomputes the
    ''' group from all current selections.
    ''' </summary>
    Private Sub cmbo_Day_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbo_Day.SelectedIndexChanged
        Day_Selected = True
        Calculate_Age_Group()
    End Sub

    Private Sub cmbo_Month_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbo_Month.SelectedIndexChanged
        Month_Selected = True
        Calculate_Age_Group()
    End Sub

    Private Sub cmbo_Year_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbo_Year.SelectedIndexChanged
        Year_Selected = True
        Calculate_Age_Group()
    End Sub

    Private Sub cmbo_Season_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbo_Season.SelectedIndexChanged
        Season_Selected = True
        Calculate_Age_Group()
    End Sub

    Private Sub cb_On_Top_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_On_Top.CheckedChanged

        ' TopMost simply follows the check box, switching the window's stay-on-top state on and
        ' off with each click.
        If cb_On_Top.Checked Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub
End Class
