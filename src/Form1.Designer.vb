<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.LabelTime = New System.Windows.Forms.Label()
        Me.Button1min = New System.Windows.Forms.Button()
        Me.Button2min = New System.Windows.Forms.Button()
        Me.Button3min = New System.Windows.Forms.Button()
        Me.Button4min = New System.Windows.Forms.Button()
        Me.Button5min = New System.Windows.Forms.Button()
        Me.Button10min = New System.Windows.Forms.Button()
        Me.Button15min = New System.Windows.Forms.Button()
        Me.Button20min = New System.Windows.Forms.Button()
        Me.Button30min = New System.Windows.Forms.Button()
        Me.Button45min = New System.Windows.Forms.Button()
        Me.Button1hr = New System.Windows.Forms.Button()
        Me.Button2hr = New System.Windows.Forms.Button()
        Me.Button3hr = New System.Windows.Forms.Button()
        Me.Button4hr = New System.Windows.Forms.Button()
        Me.Button5hr = New System.Windows.Forms.Button()
        Me.Button6hr = New System.Windows.Forms.Button()
        Me.Button7hr = New System.Windows.Forms.Button()
        Me.Button8hr = New System.Windows.Forms.Button()
        Me.Button9hr = New System.Windows.Forms.Button()
        Me.Button10hr = New System.Windows.Forms.Button()
        Me.Button11hr = New System.Windows.Forms.Button()
        Me.Button12hr = New System.Windows.Forms.Button()
        Me.LabelOnComplete = New System.Windows.Forms.Label()
        Me.CheckBoxShowMessage = New System.Windows.Forms.CheckBox()
        Me.LabelPercent = New System.Windows.Forms.Label()
        Me.CheckBoxBlink = New System.Windows.Forms.CheckBox()
        Me.ButtonDecreaseHours = New System.Windows.Forms.Button()
        Me.ButtonIncreaseHours = New System.Windows.Forms.Button()
        Me.ButtonDecreaseMinutes = New System.Windows.Forms.Button()
        Me.ButtonIncreaseMinutes = New System.Windows.Forms.Button()
        Me.ButtonDecreaseSeconds = New System.Windows.Forms.Button()
        Me.ButtonIncreaseSeconds = New System.Windows.Forms.Button()
        Me.CheckBoxRestart = New System.Windows.Forms.CheckBox()
        Me.Button13hr = New System.Windows.Forms.Button()
        Me.Button14hr = New System.Windows.Forms.Button()
        Me.Button15hr = New System.Windows.Forms.Button()
        Me.Button16hr = New System.Windows.Forms.Button()
        Me.ButtonStart = New System.Windows.Forms.Button()
        Me.ButtonStop = New System.Windows.Forms.Button()
        Me.ButtonRestart = New System.Windows.Forms.Button()
        Me.ButtonReset = New System.Windows.Forms.Button()
        Me.CheckBoxSound = New System.Windows.Forms.CheckBox()
        Me.LabelDones = New System.Windows.Forms.Label()
        Me.ButtonLayout = New System.Windows.Forms.Button()
        Me.ListBoxLog = New System.Windows.Forms.ListBox()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.CheckBoxLog = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'LabelTime
        '
        Me.LabelTime.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelTime.AutoSize = True
        Me.LabelTime.Font = New System.Drawing.Font("Lucida Console", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTime.Location = New System.Drawing.Point(63, 12)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.Size = New System.Drawing.Size(252, 48)
        Me.LabelTime.TabIndex = 0
        Me.LabelTime.Text = "00:00:00"
        Me.LabelTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button1min
        '
        Me.Button1min.Location = New System.Drawing.Point(45, 100)
        Me.Button1min.Name = "Button1min"
        Me.Button1min.Size = New System.Drawing.Size(30, 23)
        Me.Button1min.TabIndex = 1
        Me.Button1min.Text = "1"
        Me.Button1min.UseVisualStyleBackColor = True
        '
        'Button2min
        '
        Me.Button2min.Location = New System.Drawing.Point(74, 100)
        Me.Button2min.Name = "Button2min"
        Me.Button2min.Size = New System.Drawing.Size(30, 23)
        Me.Button2min.TabIndex = 2
        Me.Button2min.Text = "2"
        Me.Button2min.UseVisualStyleBackColor = True
        '
        'Button3min
        '
        Me.Button3min.Location = New System.Drawing.Point(103, 100)
        Me.Button3min.Name = "Button3min"
        Me.Button3min.Size = New System.Drawing.Size(30, 23)
        Me.Button3min.TabIndex = 3
        Me.Button3min.Text = "3"
        Me.Button3min.UseVisualStyleBackColor = True
        '
        'Button4min
        '
        Me.Button4min.Location = New System.Drawing.Point(132, 100)
        Me.Button4min.Name = "Button4min"
        Me.Button4min.Size = New System.Drawing.Size(30, 23)
        Me.Button4min.TabIndex = 4
        Me.Button4min.Text = "4"
        Me.Button4min.UseVisualStyleBackColor = True
        '
        'Button5min
        '
        Me.Button5min.Location = New System.Drawing.Point(161, 100)
        Me.Button5min.Name = "Button5min"
        Me.Button5min.Size = New System.Drawing.Size(30, 23)
        Me.Button5min.TabIndex = 5
        Me.Button5min.Text = "5"
        Me.Button5min.UseVisualStyleBackColor = True
        '
        'Button10min
        '
        Me.Button10min.Location = New System.Drawing.Point(190, 100)
        Me.Button10min.Name = "Button10min"
        Me.Button10min.Size = New System.Drawing.Size(30, 23)
        Me.Button10min.TabIndex = 6
        Me.Button10min.Text = "10"
        Me.Button10min.UseVisualStyleBackColor = True
        '
        'Button15min
        '
        Me.Button15min.Location = New System.Drawing.Point(219, 100)
        Me.Button15min.Name = "Button15min"
        Me.Button15min.Size = New System.Drawing.Size(30, 23)
        Me.Button15min.TabIndex = 7
        Me.Button15min.Text = "15"
        Me.Button15min.UseVisualStyleBackColor = True
        '
        'Button20min
        '
        Me.Button20min.Location = New System.Drawing.Point(248, 100)
        Me.Button20min.Name = "Button20min"
        Me.Button20min.Size = New System.Drawing.Size(30, 23)
        Me.Button20min.TabIndex = 8
        Me.Button20min.Text = "20"
        Me.Button20min.UseVisualStyleBackColor = True
        '
        'Button30min
        '
        Me.Button30min.Location = New System.Drawing.Point(277, 100)
        Me.Button30min.Name = "Button30min"
        Me.Button30min.Size = New System.Drawing.Size(30, 23)
        Me.Button30min.TabIndex = 9
        Me.Button30min.Text = "30"
        Me.Button30min.UseVisualStyleBackColor = True
        '
        'Button45min
        '
        Me.Button45min.Location = New System.Drawing.Point(306, 100)
        Me.Button45min.Name = "Button45min"
        Me.Button45min.Size = New System.Drawing.Size(30, 23)
        Me.Button45min.TabIndex = 10
        Me.Button45min.Text = "45"
        Me.Button45min.UseVisualStyleBackColor = True
        '
        'Button1hr
        '
        Me.Button1hr.Location = New System.Drawing.Point(74, 129)
        Me.Button1hr.Name = "Button1hr"
        Me.Button1hr.Size = New System.Drawing.Size(30, 23)
        Me.Button1hr.TabIndex = 11
        Me.Button1hr.Text = "1"
        Me.Button1hr.UseVisualStyleBackColor = True
        '
        'Button2hr
        '
        Me.Button2hr.Location = New System.Drawing.Point(103, 129)
        Me.Button2hr.Name = "Button2hr"
        Me.Button2hr.Size = New System.Drawing.Size(30, 23)
        Me.Button2hr.TabIndex = 12
        Me.Button2hr.Text = "2"
        Me.Button2hr.UseVisualStyleBackColor = True
        '
        'Button3hr
        '
        Me.Button3hr.Location = New System.Drawing.Point(132, 129)
        Me.Button3hr.Name = "Button3hr"
        Me.Button3hr.Size = New System.Drawing.Size(30, 23)
        Me.Button3hr.TabIndex = 13
        Me.Button3hr.Text = "3"
        Me.Button3hr.UseVisualStyleBackColor = True
        '
        'Button4hr
        '
        Me.Button4hr.Location = New System.Drawing.Point(161, 129)
        Me.Button4hr.Name = "Button4hr"
        Me.Button4hr.Size = New System.Drawing.Size(30, 23)
        Me.Button4hr.TabIndex = 14
        Me.Button4hr.Text = "4"
        Me.Button4hr.UseVisualStyleBackColor = True
        '
        'Button5hr
        '
        Me.Button5hr.Location = New System.Drawing.Point(190, 129)
        Me.Button5hr.Name = "Button5hr"
        Me.Button5hr.Size = New System.Drawing.Size(30, 23)
        Me.Button5hr.TabIndex = 15
        Me.Button5hr.Text = "5"
        Me.Button5hr.UseVisualStyleBackColor = True
        '
        'Button6hr
        '
        Me.Button6hr.Location = New System.Drawing.Point(219, 129)
        Me.Button6hr.Name = "Button6hr"
        Me.Button6hr.Size = New System.Drawing.Size(30, 23)
        Me.Button6hr.TabIndex = 16
        Me.Button6hr.Text = "6"
        Me.Button6hr.UseVisualStyleBackColor = True
        '
        'Button7hr
        '
        Me.Button7hr.Location = New System.Drawing.Point(248, 129)
        Me.Button7hr.Name = "Button7hr"
        Me.Button7hr.Size = New System.Drawing.Size(30, 23)
        Me.Button7hr.TabIndex = 17
        Me.Button7hr.Text = "7"
        Me.Button7hr.UseVisualStyleBackColor = True
        '
        'Button8hr
        '
        Me.Button8hr.Location = New System.Drawing.Point(277, 129)
        Me.Button8hr.Name = "Button8hr"
        Me.Button8hr.Size = New System.Drawing.Size(30, 23)
        Me.Button8hr.TabIndex = 18
        Me.Button8hr.Text = "8"
        Me.Button8hr.UseVisualStyleBackColor = True
        '
        'Button9hr
        '
        Me.Button9hr.Location = New System.Drawing.Point(74, 151)
        Me.Button9hr.Name = "Button9hr"
        Me.Button9hr.Size = New System.Drawing.Size(30, 23)
        Me.Button9hr.TabIndex = 19
        Me.Button9hr.Text = "9"
        Me.Button9hr.UseVisualStyleBackColor = True
        '
        'Button10hr
        '
        Me.Button10hr.Location = New System.Drawing.Point(103, 151)
        Me.Button10hr.Name = "Button10hr"
        Me.Button10hr.Size = New System.Drawing.Size(30, 23)
        Me.Button10hr.TabIndex = 20
        Me.Button10hr.Text = "10"
        Me.Button10hr.UseVisualStyleBackColor = True
        '
        'Button11hr
        '
        Me.Button11hr.Location = New System.Drawing.Point(132, 151)
        Me.Button11hr.Name = "Button11hr"
        Me.Button11hr.Size = New System.Drawing.Size(30, 23)
        Me.Button11hr.TabIndex = 21
        Me.Button11hr.Text = "11"
        Me.Button11hr.UseVisualStyleBackColor = True
        '
        'Button12hr
        '
        Me.Button12hr.Location = New System.Drawing.Point(161, 151)
        Me.Button12hr.Name = "Button12hr"
        Me.Button12hr.Size = New System.Drawing.Size(30, 23)
        Me.Button12hr.TabIndex = 22
        Me.Button12hr.Text = "12"
        Me.Button12hr.UseVisualStyleBackColor = True
        '
        'LabelOnComplete
        '
        Me.LabelOnComplete.AutoSize = True
        Me.LabelOnComplete.Location = New System.Drawing.Point(11, 190)
        Me.LabelOnComplete.Name = "LabelOnComplete"
        Me.LabelOnComplete.Size = New System.Drawing.Size(70, 13)
        Me.LabelOnComplete.TabIndex = 23
        Me.LabelOnComplete.Text = "On complete:"
        '
        'CheckBoxShowMessage
        '
        Me.CheckBoxShowMessage.AutoSize = True
        Me.CheckBoxShowMessage.Location = New System.Drawing.Point(85, 189)
        Me.CheckBoxShowMessage.Name = "CheckBoxShowMessage"
        Me.CheckBoxShowMessage.Size = New System.Drawing.Size(98, 17)
        Me.CheckBoxShowMessage.TabIndex = 24
        Me.CheckBoxShowMessage.Text = "Show message"
        Me.CheckBoxShowMessage.UseVisualStyleBackColor = True
        '
        'LabelPercent
        '
        Me.LabelPercent.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelPercent.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPercent.Location = New System.Drawing.Point(307, 13)
        Me.LabelPercent.Name = "LabelPercent"
        Me.LabelPercent.Size = New System.Drawing.Size(63, 22)
        Me.LabelPercent.TabIndex = 25
        Me.LabelPercent.Text = "100%"
        Me.LabelPercent.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CheckBoxBlink
        '
        Me.CheckBoxBlink.AutoSize = True
        Me.CheckBoxBlink.Checked = True
        Me.CheckBoxBlink.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxBlink.Location = New System.Drawing.Point(187, 189)
        Me.CheckBoxBlink.Name = "CheckBoxBlink"
        Me.CheckBoxBlink.Size = New System.Drawing.Size(49, 17)
        Me.CheckBoxBlink.TabIndex = 26
        Me.CheckBoxBlink.Text = "Blink"
        Me.CheckBoxBlink.UseVisualStyleBackColor = True
        '
        'ButtonDecreaseHours
        '
        Me.ButtonDecreaseHours.Image = CType(resources.GetObject("ButtonDecreaseHours.Image"), System.Drawing.Image)
        Me.ButtonDecreaseHours.Location = New System.Drawing.Point(64, 78)
        Me.ButtonDecreaseHours.Name = "ButtonDecreaseHours"
        Me.ButtonDecreaseHours.Size = New System.Drawing.Size(18, 16)
        Me.ButtonDecreaseHours.TabIndex = 28
        Me.ButtonDecreaseHours.UseVisualStyleBackColor = True
        '
        'ButtonIncreaseHours
        '
        Me.ButtonIncreaseHours.Image = CType(resources.GetObject("ButtonIncreaseHours.Image"), System.Drawing.Image)
        Me.ButtonIncreaseHours.Location = New System.Drawing.Point(64, 63)
        Me.ButtonIncreaseHours.Name = "ButtonIncreaseHours"
        Me.ButtonIncreaseHours.Size = New System.Drawing.Size(18, 16)
        Me.ButtonIncreaseHours.TabIndex = 29
        Me.ButtonIncreaseHours.UseVisualStyleBackColor = True
        '
        'ButtonDecreaseMinutes
        '
        Me.ButtonDecreaseMinutes.Image = CType(resources.GetObject("ButtonDecreaseMinutes.Image"), System.Drawing.Image)
        Me.ButtonDecreaseMinutes.Location = New System.Drawing.Point(81, 78)
        Me.ButtonDecreaseMinutes.Name = "ButtonDecreaseMinutes"
        Me.ButtonDecreaseMinutes.Size = New System.Drawing.Size(18, 16)
        Me.ButtonDecreaseMinutes.TabIndex = 30
        Me.ButtonDecreaseMinutes.UseVisualStyleBackColor = True
        '
        'ButtonIncreaseMinutes
        '
        Me.ButtonIncreaseMinutes.Image = CType(resources.GetObject("ButtonIncreaseMinutes.Image"), System.Drawing.Image)
        Me.ButtonIncreaseMinutes.Location = New System.Drawing.Point(81, 63)
        Me.ButtonIncreaseMinutes.Name = "ButtonIncreaseMinutes"
        Me.ButtonIncreaseMinutes.Size = New System.Drawing.Size(18, 16)
        Me.ButtonIncreaseMinutes.TabIndex = 31
        Me.ButtonIncreaseMinutes.UseVisualStyleBackColor = True
        '
        'ButtonDecreaseSeconds
        '
        Me.ButtonDecreaseSeconds.Image = CType(resources.GetObject("ButtonDecreaseSeconds.Image"), System.Drawing.Image)
        Me.ButtonDecreaseSeconds.Location = New System.Drawing.Point(98, 78)
        Me.ButtonDecreaseSeconds.Name = "ButtonDecreaseSeconds"
        Me.ButtonDecreaseSeconds.Size = New System.Drawing.Size(18, 16)
        Me.ButtonDecreaseSeconds.TabIndex = 32
        Me.ButtonDecreaseSeconds.UseVisualStyleBackColor = True
        '
        'ButtonIncreaseSeconds
        '
        Me.ButtonIncreaseSeconds.Image = CType(resources.GetObject("ButtonIncreaseSeconds.Image"), System.Drawing.Image)
        Me.ButtonIncreaseSeconds.Location = New System.Drawing.Point(98, 63)
        Me.ButtonIncreaseSeconds.Name = "ButtonIncreaseSeconds"
        Me.ButtonIncreaseSeconds.Size = New System.Drawing.Size(18, 16)
        Me.ButtonIncreaseSeconds.TabIndex = 33
        Me.ButtonIncreaseSeconds.UseVisualStyleBackColor = True
        '
        'CheckBoxRestart
        '
        Me.CheckBoxRestart.AutoSize = True
        Me.CheckBoxRestart.Location = New System.Drawing.Point(303, 189)
        Me.CheckBoxRestart.Name = "CheckBoxRestart"
        Me.CheckBoxRestart.Size = New System.Drawing.Size(60, 17)
        Me.CheckBoxRestart.TabIndex = 34
        Me.CheckBoxRestart.Text = "Restart"
        Me.CheckBoxRestart.UseVisualStyleBackColor = True
        '
        'Button13hr
        '
        Me.Button13hr.Location = New System.Drawing.Point(190, 151)
        Me.Button13hr.Name = "Button13hr"
        Me.Button13hr.Size = New System.Drawing.Size(30, 23)
        Me.Button13hr.TabIndex = 36
        Me.Button13hr.Text = "13"
        Me.Button13hr.UseVisualStyleBackColor = True
        '
        'Button14hr
        '
        Me.Button14hr.Location = New System.Drawing.Point(219, 151)
        Me.Button14hr.Name = "Button14hr"
        Me.Button14hr.Size = New System.Drawing.Size(30, 23)
        Me.Button14hr.TabIndex = 37
        Me.Button14hr.Text = "14"
        Me.Button14hr.UseVisualStyleBackColor = True
        '
        'Button15hr
        '
        Me.Button15hr.Location = New System.Drawing.Point(248, 151)
        Me.Button15hr.Name = "Button15hr"
        Me.Button15hr.Size = New System.Drawing.Size(30, 23)
        Me.Button15hr.TabIndex = 38
        Me.Button15hr.Text = "15"
        Me.Button15hr.UseVisualStyleBackColor = True
        '
        'Button16hr
        '
        Me.Button16hr.Location = New System.Drawing.Point(277, 151)
        Me.Button16hr.Name = "Button16hr"
        Me.Button16hr.Size = New System.Drawing.Size(30, 23)
        Me.Button16hr.TabIndex = 39
        Me.Button16hr.Text = "16"
        Me.Button16hr.UseVisualStyleBackColor = True
        '
        'ButtonStart
        '
        Me.ButtonStart.Location = New System.Drawing.Point(122, 68)
        Me.ButtonStart.Name = "ButtonStart"
        Me.ButtonStart.Size = New System.Drawing.Size(38, 23)
        Me.ButtonStart.TabIndex = 40
        Me.ButtonStart.Text = "Start"
        Me.ButtonStart.UseVisualStyleBackColor = True
        '
        'ButtonStop
        '
        Me.ButtonStop.Location = New System.Drawing.Point(159, 68)
        Me.ButtonStop.Name = "ButtonStop"
        Me.ButtonStop.Size = New System.Drawing.Size(45, 23)
        Me.ButtonStop.TabIndex = 41
        Me.ButtonStop.Text = "Stop"
        Me.ButtonStop.UseVisualStyleBackColor = True
        '
        'ButtonRestart
        '
        Me.ButtonRestart.Location = New System.Drawing.Point(259, 68)
        Me.ButtonRestart.Name = "ButtonRestart"
        Me.ButtonRestart.Size = New System.Drawing.Size(50, 23)
        Me.ButtonRestart.TabIndex = 42
        Me.ButtonRestart.Text = "Restart"
        Me.ButtonRestart.UseVisualStyleBackColor = True
        '
        'ButtonReset
        '
        Me.ButtonReset.Location = New System.Drawing.Point(210, 68)
        Me.ButtonReset.Name = "ButtonReset"
        Me.ButtonReset.Size = New System.Drawing.Size(43, 23)
        Me.ButtonReset.TabIndex = 43
        Me.ButtonReset.Text = "Reset"
        Me.ButtonReset.UseVisualStyleBackColor = True
        '
        'CheckBoxSound
        '
        Me.CheckBoxSound.AutoSize = True
        Me.CheckBoxSound.Location = New System.Drawing.Point(240, 189)
        Me.CheckBoxSound.Name = "CheckBoxSound"
        Me.CheckBoxSound.Size = New System.Drawing.Size(57, 17)
        Me.CheckBoxSound.TabIndex = 44
        Me.CheckBoxSound.Text = "Sound"
        Me.CheckBoxSound.UseVisualStyleBackColor = True
        '
        'LabelDones
        '
        Me.LabelDones.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelDones.Font = New System.Drawing.Font("Lucida Console", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDones.Location = New System.Drawing.Point(311, 35)
        Me.LabelDones.Name = "LabelDones"
        Me.LabelDones.Size = New System.Drawing.Size(57, 14)
        Me.LabelDones.TabIndex = 45
        Me.LabelDones.Text = "0"
        Me.LabelDones.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ButtonLayout
        '
        Me.ButtonLayout.Image = CType(resources.GetObject("ButtonLayout.Image"), System.Drawing.Image)
        Me.ButtonLayout.Location = New System.Drawing.Point(347, 53)
        Me.ButtonLayout.Name = "ButtonLayout"
        Me.ButtonLayout.Size = New System.Drawing.Size(18, 16)
        Me.ButtonLayout.TabIndex = 46
        Me.ButtonLayout.UseVisualStyleBackColor = True
        '
        'ListBoxLog
        '
        Me.ListBoxLog.FormattingEnabled = True
        Me.ListBoxLog.Location = New System.Drawing.Point(14, 239)
        Me.ListBoxLog.Name = "ListBoxLog"
        Me.ListBoxLog.Size = New System.Drawing.Size(349, 95)
        Me.ListBoxLog.TabIndex = 47
        '
        'ButtonClear
        '
        Me.ButtonClear.Location = New System.Drawing.Point(312, 245)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(43, 23)
        Me.ButtonClear.TabIndex = 48
        Me.ButtonClear.Text = "Clear"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'CheckBoxLog
        '
        Me.CheckBoxLog.AutoSize = True
        Me.CheckBoxLog.Location = New System.Drawing.Point(15, 218)
        Me.CheckBoxLog.Name = "CheckBoxLog"
        Me.CheckBoxLog.Size = New System.Drawing.Size(96, 17)
        Me.CheckBoxLog.TabIndex = 49
        Me.CheckBoxLog.Text = "Enable logging"
        Me.CheckBoxLog.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(375, 218)
        Me.Controls.Add(Me.CheckBoxLog)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.ListBoxLog)
        Me.Controls.Add(Me.ButtonLayout)
        Me.Controls.Add(Me.LabelDones)
        Me.Controls.Add(Me.CheckBoxSound)
        Me.Controls.Add(Me.ButtonReset)
        Me.Controls.Add(Me.ButtonRestart)
        Me.Controls.Add(Me.ButtonStop)
        Me.Controls.Add(Me.ButtonStart)
        Me.Controls.Add(Me.Button16hr)
        Me.Controls.Add(Me.Button15hr)
        Me.Controls.Add(Me.Button14hr)
        Me.Controls.Add(Me.Button13hr)
        Me.Controls.Add(Me.CheckBoxRestart)
        Me.Controls.Add(Me.ButtonIncreaseSeconds)
        Me.Controls.Add(Me.ButtonDecreaseSeconds)
        Me.Controls.Add(Me.ButtonIncreaseMinutes)
        Me.Controls.Add(Me.ButtonDecreaseMinutes)
        Me.Controls.Add(Me.ButtonIncreaseHours)
        Me.Controls.Add(Me.ButtonDecreaseHours)
        Me.Controls.Add(Me.CheckBoxBlink)
        Me.Controls.Add(Me.LabelPercent)
        Me.Controls.Add(Me.CheckBoxShowMessage)
        Me.Controls.Add(Me.LabelOnComplete)
        Me.Controls.Add(Me.Button12hr)
        Me.Controls.Add(Me.Button11hr)
        Me.Controls.Add(Me.Button10hr)
        Me.Controls.Add(Me.Button9hr)
        Me.Controls.Add(Me.Button8hr)
        Me.Controls.Add(Me.Button7hr)
        Me.Controls.Add(Me.Button6hr)
        Me.Controls.Add(Me.Button5hr)
        Me.Controls.Add(Me.Button4hr)
        Me.Controls.Add(Me.Button3hr)
        Me.Controls.Add(Me.Button2hr)
        Me.Controls.Add(Me.Button1hr)
        Me.Controls.Add(Me.Button45min)
        Me.Controls.Add(Me.Button30min)
        Me.Controls.Add(Me.Button20min)
        Me.Controls.Add(Me.Button15min)
        Me.Controls.Add(Me.Button10min)
        Me.Controls.Add(Me.Button5min)
        Me.Controls.Add(Me.Button4min)
        Me.Controls.Add(Me.Button3min)
        Me.Controls.Add(Me.Button2min)
        Me.Controls.Add(Me.Button1min)
        Me.Controls.Add(Me.LabelTime)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Timer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelTime As Label
    Friend WithEvents Button1min As Button
    Friend WithEvents Button2min As Button
    Friend WithEvents Button3min As Button
    Friend WithEvents Button4min As Button
    Friend WithEvents Button5min As Button
    Friend WithEvents Button10min As Button
    Friend WithEvents Button15min As Button
    Friend WithEvents Button20min As Button
    Friend WithEvents Button30min As Button
    Friend WithEvents Button45min As Button
    Friend WithEvents Button1hr As Button
    Friend WithEvents Button2hr As Button
    Friend WithEvents Button3hr As Button
    Friend WithEvents Button4hr As Button
    Friend WithEvents Button5hr As Button
    Friend WithEvents Button6hr As Button
    Friend WithEvents Button7hr As Button
    Friend WithEvents Button8hr As Button
    Friend WithEvents Button9hr As Button
    Friend WithEvents Button10hr As Button
    Friend WithEvents Button11hr As Button
    Friend WithEvents Button12hr As Button
    Friend WithEvents LabelOnComplete As Label
    Friend WithEvents CheckBoxShowMessage As CheckBox
    Friend WithEvents LabelPercent As Label
    Friend WithEvents CheckBoxBlink As CheckBox
    Friend WithEvents ButtonDecreaseHours As Button
    Friend WithEvents ButtonIncreaseHours As Button
    Friend WithEvents ButtonDecreaseMinutes As Button
    Friend WithEvents ButtonIncreaseMinutes As Button
    Friend WithEvents ButtonDecreaseSeconds As Button
    Friend WithEvents ButtonIncreaseSeconds As Button
    Friend WithEvents CheckBoxRestart As CheckBox
    Friend WithEvents Button13hr As Button
    Friend WithEvents Button14hr As Button
    Friend WithEvents Button15hr As Button
    Friend WithEvents Button16hr As Button
    Friend WithEvents ButtonStart As Button
    Friend WithEvents ButtonStop As Button
    Friend WithEvents ButtonRestart As Button
    Friend WithEvents ButtonReset As Button
    Friend WithEvents CheckBoxSound As CheckBox
    Friend WithEvents LabelDones As Label
    Friend WithEvents ButtonLayout As Button
    Friend WithEvents ListBoxLog As ListBox
    Friend WithEvents ButtonClear As Button
    Friend WithEvents CheckBoxLog As CheckBox
End Class
