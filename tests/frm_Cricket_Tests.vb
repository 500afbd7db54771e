''' <summary>
''' Drives frm_Cricket as a user would: the form is shown so that its Load handler fills the lists,
''' and choosing an item fires the form's own handlers. The lists are built from today's year, so
''' every value here is relative to it. Season index 1 is this year, whose cut-offs fall on
''' 1 September of this year less the group number.
''' </summary>
Public Class frm_Cricket_Tests

    Private Shared Function Pick(ByVal Form As Form, ByVal Name As String, ByVal Index As Integer) As Control
        Dim Found As Control = Form.Controls.Find(Name, True)(0)
        If Index >= 0 Then CType(Found, ComboBox).SelectedIndex = Index
        Return Found
    End Function

    ''' <summary>Chooses day, month index and years back from today, then season; -1 leaves a list unchosen.</summary>
    Private Shared Function Age_Group(ByVal Day As Integer, ByVal Month_Index As Integer, ByVal Years_Back As Integer, Optional ByVal Season_Index As Integer = 1) As String
        Using Form As New frm_Cricket
            Form.Show()
            Pick(Form, "cmbo_Day", Day - 1)
            Pick(Form, "cmbo_Month", Month_Index)
            Pick(Form, "cmbo_Year", Years_Back)
            Pick(Form, "cmbo_Season", Season_Index)
            Return Pick(Form, "lbl_Age_Group", -1).Text
        End Using
    End Function

    <Fact>
    Public Sub Shows_The_Age_Group_Once_All_Four_Lists_Are_Chosen()
        ' Born 15 March fifteen years ago: on or after 1/9 sixteen years ago, before 1/9 fifteen years ago.
        Assert.Equal("U16", Age_Group(15, 2, 15))
    End Sub

    <Theory>
    <InlineData(1, 8, 7, "U7")>
    <InlineData(31, 7, 7, "U8")>
    <InlineData(31, 7, 21, "Senior")>
    Public Sub A_Cut_Off_Day_Falls_In_The_Younger_Group(ByVal Day As Integer, ByVal Month_Index As Integer, ByVal Years_Back As Integer, ByVal Expected As String)
        Assert.Equal(Expected, Age_Group(Day, Month_Index, Years_Back))
    End Sub

    <Theory>
    <InlineData(-1, 2, 16, 1)>
    <InlineData(15, -1, 16, 1)>
    <InlineData(15, 2, -1, 1)>
    <InlineData(15, 2, 16, -1)>
    Public Sub Nothing_Is_Worked_Out_While_A_List_Is_Unchosen(ByVal Day As Integer, ByVal Month_Index As Integer, ByVal Years_Back As Integer, ByVal Season_Index As Integer)
        Assert.Equal("", Age_Group(Day, Month_Index, Years_Back, Season_Index))
    End Sub

    <Fact>
    Public Sub A_Day_Its_Month_Lacks_Clears_The_Age_Group()
        Using Form As New frm_Cricket
            Form.Show()
            Pick(Form, "cmbo_Day", 30)
            Pick(Form, "cmbo_Month", 2)
            Pick(Form, "cmbo_Year", 15)
            Pick(Form, "cmbo_Season", 1)
            ' 31 March becomes 31 April.
            Pick(Form, "cmbo_Month", 3)
            Assert.Equal("", Pick(Form, "lbl_Age_Group", -1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub Always_OnTop_Sets_And_Clears_TopMost()
        Using Form As New frm_Cricket
            Form.Show()
            Dim On_Top As CheckBox = CType(Pick(Form, "cb_On_Top", -1), CheckBox)
            On_Top.Checked = True
            Assert.True(Form.TopMost)
            On_Top.Checked = False
            Assert.False(Form.TopMost)
        End Using
    End Sub
End Class
