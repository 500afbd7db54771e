<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Cricket
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Cricket))
        Me.cb_On_Top = New System.Windows.Forms.CheckBox
        Me.cmbo_Season = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbo_Year = New System.Windows.Forms.ComboBox
        Me.lbl_Month = New System.Windows.Forms.Label
        Me.lbl_Day = New System.Windows.Forms.Label
        Me.cmbo_Month = New System.Windows.Forms.ComboBox
        Me.cmbo_Day = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl_Age_Group = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cb_On_Top
        '
        Me.cb_On_Top.AutoSize = True
        Me.cb_On_Top.Location = New System.Drawing.Point(13, 102)
        Me.cb_On_Top.Name = "cb_On_Top"
        Me.cb_On_Top.Size = New System.Drawing.Size(95, 17)
        Me.cb_On_Top.TabIndex = 6
        Me.cb_On_Top.Text = "Always OnTop"
        Me.cb_On_Top.UseVisualStyleBackColor = True
        '
        'cmbo_Season
        '
        Me.cmbo_Season.FormattingEnabled = True
        Me.cmbo_Season.Location = New System.Drawing.Point(115, 99)
        Me.cmbo_Season.Name = "cmbo_Season"
        Me.cmbo_Season.Size = New System.Drawing.Size(54, 21)
        Me.cmbo_Season.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbo_Year)
        Me.GroupBox1.Controls.Add(Me.lbl_Month)
        Me.GroupBox1.Controls.Add(Me.lbl_Day)
        Me.GroupBox1.Controls.Add(Me.cmbo_Month)
        Me.GroupBox1.Controls.Add(Me.cmbo_Day)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(235, 69)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Date Of Birth"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(156, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Year"
        '
        'cmbo_Year
        '
        Me.cmbo_Year.FormattingEnabled = True
        Me.cmbo_Year.Location = New System.Drawing.Point(159, 36)
        Me.cmbo_Year.Name = "cmbo_Year"
        Me.cmbo_Year.Size = New System.Drawing.Size(58, 21)
        Me.cmbo_Year.TabIndex = 10
        '
        'lbl_Month
        '
        Me.lbl_Month.AutoSize = True
        Me.lbl_Month.Location = New System.Drawing.Point(68, 20)
        Me.lbl_Month.Name = "lbl_Month"
        Me.lbl_Month.Size = New System.Drawing.Size(37, 13)
        Me.lbl_Month.TabIndex = 9
        Me.lbl_Month.Text = "Month"
        '
        'lbl_Day
        '
        Me.lbl_Day.AutoSize = True
        Me.lbl_Day.Location = New System.Drawing.Point(9, 20)
        Me.lbl_Day.Name = "lbl_Day"
        Me.lbl_Day.Size = New System.Drawing.Size(26, 13)
        Me.lbl_Day.TabIndex = 8
        Me.lbl_Day.Text = "Day"
        '
        'cmbo_Month
        '
        Me.cmbo_Month.FormattingEnabled = True
        Me.cmbo_Month.Location = New System.Drawing.Point(71, 36)
        Me.cmbo_Month.Name = "cmbo_Month"
        Me.cmbo_Month.Size = New System.Drawing.Size(78, 21)
        Me.cmbo_Month.TabIndex = 7
        '
        'cmbo_Day
        '
        Me.cmbo_Day.FormattingEnabled = True
        Me.cmbo_Day.Location = New System.Drawing.Point(12, 36)
        Me.cmbo_Day.Name = "cmbo_Day"
        Me.cmbo_Day.Size = New System.Drawing.Size(50, 21)
        Me.cmbo_Day.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(112, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Season"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(181, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Age Group"
        '
        'lbl_Age_Group
        '
        Me.lbl_Age_Group.AutoSize = True
        Me.lbl_Age_Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Age_Group.Location = New System.Drawing.Point(189, 98)
        Me.lbl_Age_Group.Name = "lbl_Age_Group"
        Me.lbl_Age_Group.Size = New System.Drawing.Size(0, 20)
        Me.lbl_Age_Group.TabIndex = 11
        '
        'frm_Cricket
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(263, 125)
        Me.Controls.Add(Me.lbl_Age_Group)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmbo_Season)
        Me.Controls.Add(Me.cb_On_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Cricket"
        Me.Text = "Cricket Age Calculator"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cb_On_Top As System.Windows.Forms.CheckBox
    Friend WithEvents cmbo_Season As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbo_Year As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Month As System.Windows.Forms.Label
    Friend WithEvents lbl_Day As System.Windows.Forms.Label
    Friend WithEvents cmbo_Month As System.Windows.Forms.ComboBox
    Friend WithEvents cmbo_Day As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Age_Group As System.Windows.Forms.Label

End Class
