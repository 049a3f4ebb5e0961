<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblGeschwindigkeit_ = New System.Windows.Forms.Label
        Me.num_v = New NumValueInputLib.NumValueInput
        Me.lblGeschwindigkeit = New System.Windows.Forms.Label
        Me.lblWegstrecke_ = New System.Windows.Forms.Label
        Me.num_s = New NumValueInputLib.NumValueInput
        Me.lblWegstrecke = New System.Windows.Forms.Label
        Me.lblFahrzeit_ = New System.Windows.Forms.Label
        Me.num_t = New NumValueInputLib.NumValueInput
        Me.lblFahrzeit = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.lblWirkungsgrad_ = New System.Windows.Forms.Label
        Me.numWirkungsgrad = New NumValueInputLib.NumValueInput
        Me.lblStirnfläche_ = New System.Windows.Forms.Label
        Me.numStirnfläche = New NumValueInputLib.NumValueInput
        Me.numMaxSpeed = New NumValueInputLib.NumValueInput
        Me.lblMaxSpeed = New System.Windows.Forms.Label
        Me.numLuftwiderstand = New NumValueInputLib.NumValueInput
        Me.numRollwiderstand = New NumValueInputLib.NumValueInput
        Me.lblWirkungsgrad = New System.Windows.Forms.Label
        Me.lblLuftwiderstand = New System.Windows.Forms.Label
        Me.lblStirnfläche = New System.Windows.Forms.Label
        Me.lblRollwiderstand = New System.Windows.Forms.Label
        Me.lblRadtyp = New System.Windows.Forms.Label
        Me.cboRadtyp = New System.Windows.Forms.ComboBox
        Me.lblGegenwind_ = New System.Windows.Forms.Label
        Me.numGegenwind = New NumValueInputLib.NumValueInput
        Me.numZielhoehe = New NumValueInputLib.NumValueInput
        Me.lblZielhoehe_ = New System.Windows.Forms.Label
        Me.lblStarthoehe_ = New System.Windows.Forms.Label
        Me.numStarthoehe = New NumValueInputLib.NumValueInput
        Me.lblGegenwind = New System.Windows.Forms.Label
        Me.lblZiehlhoehe = New System.Windows.Forms.Label
        Me.lblStarthoehe = New System.Windows.Forms.Label
        Me.numTemp = New NumValueInputLib.NumValueInput
        Me.lblTemp_ = New System.Windows.Forms.Label
        Me.lblTemp = New System.Windows.Forms.Label
        Me.numMasse = New NumValueInputLib.NumValueInput
        Me.lblMasse_ = New System.Windows.Forms.Label
        Me.lblMasse = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lstErgebnisse = New System.Windows.Forms.ListBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lstTabelle = New System.Windows.Forms.ListBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.btnResetZoom = New System.Windows.Forms.Button
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(5, 42)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(576, 359)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(568, 333)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Eingaben"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblGeschwindigkeit_)
        Me.GroupBox2.Controls.Add(Me.num_v)
        Me.GroupBox2.Controls.Add(Me.lblGeschwindigkeit)
        Me.GroupBox2.Controls.Add(Me.lblWegstrecke_)
        Me.GroupBox2.Controls.Add(Me.num_s)
        Me.GroupBox2.Controls.Add(Me.lblWegstrecke)
        Me.GroupBox2.Controls.Add(Me.lblFahrzeit_)
        Me.GroupBox2.Controls.Add(Me.num_t)
        Me.GroupBox2.Controls.Add(Me.lblFahrzeit)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 247)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(556, 60)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'lblGeschwindigkeit_
        '
        Me.lblGeschwindigkeit_.AutoSize = True
        Me.lblGeschwindigkeit_.Location = New System.Drawing.Point(519, 27)
        Me.lblGeschwindigkeit_.Name = "lblGeschwindigkeit_"
        Me.lblGeschwindigkeit_.Size = New System.Drawing.Size(32, 13)
        Me.lblGeschwindigkeit_.TabIndex = 20
        Me.lblGeschwindigkeit_.Text = "km/h"
        '
        'num_v
        '
        Me.num_v.CalculateExact = True
        Me.num_v.Decimale = 2
        Me.num_v.ErrorColor = System.Drawing.Color.Red
        Me.num_v.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.num_v.ErrorMsg = "Nur numerische Eingaben!"
        Me.num_v.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.num_v.ErrorMsgTitle = "Eingabefehler"
        Me.num_v.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.num_v.Location = New System.Drawing.Point(462, 24)
        Me.num_v.MaximumValue = 1000
        Me.num_v.MinimumValue = 0
        Me.num_v.Name = "num_v"
        Me.num_v.NegativColor = System.Drawing.Color.Red
        Me.num_v.NegativValue = True
        Me.num_v.NumValue = 0
        Me.num_v.Size = New System.Drawing.Size(50, 20)
        Me.num_v.TabIndex = 19
        Me.num_v.Text = "0"
        Me.num_v.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num_v.ToolTip = "Nur numerische Eingaben"
        '
        'lblGeschwindigkeit
        '
        Me.lblGeschwindigkeit.AutoSize = True
        Me.lblGeschwindigkeit.Location = New System.Drawing.Point(371, 27)
        Me.lblGeschwindigkeit.Name = "lblGeschwindigkeit"
        Me.lblGeschwindigkeit.Size = New System.Drawing.Size(85, 13)
        Me.lblGeschwindigkeit.TabIndex = 18
        Me.lblGeschwindigkeit.Text = "Geschwindigkeit"
        '
        'lblWegstrecke_
        '
        Me.lblWegstrecke_.AutoSize = True
        Me.lblWegstrecke_.Location = New System.Drawing.Point(305, 27)
        Me.lblWegstrecke_.Name = "lblWegstrecke_"
        Me.lblWegstrecke_.Size = New System.Drawing.Size(21, 13)
        Me.lblWegstrecke_.TabIndex = 17
        Me.lblWegstrecke_.Text = "km"
        '
        'num_s
        '
        Me.num_s.CalculateExact = True
        Me.num_s.Decimale = 2
        Me.num_s.ErrorColor = System.Drawing.Color.Red
        Me.num_s.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.num_s.ErrorMsg = "Nur numerische Eingaben!"
        Me.num_s.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.num_s.ErrorMsgTitle = "Eingabefehler"
        Me.num_s.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.num_s.Location = New System.Drawing.Point(252, 24)
        Me.num_s.MaximumValue = 10000
        Me.num_s.MinimumValue = 0
        Me.num_s.Name = "num_s"
        Me.num_s.NegativColor = System.Drawing.Color.Red
        Me.num_s.NegativValue = True
        Me.num_s.NumValue = 55
        Me.num_s.Size = New System.Drawing.Size(47, 20)
        Me.num_s.TabIndex = 16
        Me.num_s.Text = "55"
        Me.num_s.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num_s.ToolTip = "Nur numerische Eingaben"
        '
        'lblWegstrecke
        '
        Me.lblWegstrecke.AutoSize = True
        Me.lblWegstrecke.Location = New System.Drawing.Point(181, 27)
        Me.lblWegstrecke.Name = "lblWegstrecke"
        Me.lblWegstrecke.Size = New System.Drawing.Size(65, 13)
        Me.lblWegstrecke.TabIndex = 15
        Me.lblWegstrecke.Text = "Wegstrecke"
        '
        'lblFahrzeit_
        '
        Me.lblFahrzeit_.AutoSize = True
        Me.lblFahrzeit_.Location = New System.Drawing.Point(109, 27)
        Me.lblFahrzeit_.Name = "lblFahrzeit_"
        Me.lblFahrzeit_.Size = New System.Drawing.Size(13, 13)
        Me.lblFahrzeit_.TabIndex = 14
        Me.lblFahrzeit_.Text = "h"
        '
        'num_t
        '
        Me.num_t.CalculateExact = True
        Me.num_t.Decimale = 2
        Me.num_t.ErrorColor = System.Drawing.Color.Red
        Me.num_t.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.num_t.ErrorMsg = "Nur numerische Eingaben!"
        Me.num_t.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.num_t.ErrorMsgTitle = "Eingabefehler"
        Me.num_t.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.num_t.Location = New System.Drawing.Point(57, 24)
        Me.num_t.MaximumValue = 10000
        Me.num_t.MinimumValue = 0
        Me.num_t.Name = "num_t"
        Me.num_t.NegativColor = System.Drawing.Color.Red
        Me.num_t.NegativValue = True
        Me.num_t.NumValue = 2
        Me.num_t.Size = New System.Drawing.Size(46, 20)
        Me.num_t.TabIndex = 13
        Me.num_t.Text = "2"
        Me.num_t.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num_t.ToolTip = "Nur numerische Eingaben"
        '
        'lblFahrzeit
        '
        Me.lblFahrzeit.AutoSize = True
        Me.lblFahrzeit.Location = New System.Drawing.Point(7, 27)
        Me.lblFahrzeit.Name = "lblFahrzeit"
        Me.lblFahrzeit.Size = New System.Drawing.Size(44, 13)
        Me.lblFahrzeit.TabIndex = 12
        Me.lblFahrzeit.Text = "Fahrzeit"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.lblGegenwind_)
        Me.GroupBox1.Controls.Add(Me.numGegenwind)
        Me.GroupBox1.Controls.Add(Me.numZielhoehe)
        Me.GroupBox1.Controls.Add(Me.lblZielhoehe_)
        Me.GroupBox1.Controls.Add(Me.lblStarthoehe_)
        Me.GroupBox1.Controls.Add(Me.numStarthoehe)
        Me.GroupBox1.Controls.Add(Me.lblGegenwind)
        Me.GroupBox1.Controls.Add(Me.lblZiehlhoehe)
        Me.GroupBox1.Controls.Add(Me.lblStarthoehe)
        Me.GroupBox1.Controls.Add(Me.numTemp)
        Me.GroupBox1.Controls.Add(Me.lblTemp_)
        Me.GroupBox1.Controls.Add(Me.lblTemp)
        Me.GroupBox1.Controls.Add(Me.numMasse)
        Me.GroupBox1.Controls.Add(Me.lblMasse_)
        Me.GroupBox1.Controls.Add(Me.lblMasse)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(556, 216)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Eingaben"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lblWirkungsgrad_)
        Me.GroupBox6.Controls.Add(Me.numWirkungsgrad)
        Me.GroupBox6.Controls.Add(Me.lblStirnfläche_)
        Me.GroupBox6.Controls.Add(Me.numStirnfläche)
        Me.GroupBox6.Controls.Add(Me.numMaxSpeed)
        Me.GroupBox6.Controls.Add(Me.lblMaxSpeed)
        Me.GroupBox6.Controls.Add(Me.numLuftwiderstand)
        Me.GroupBox6.Controls.Add(Me.numRollwiderstand)
        Me.GroupBox6.Controls.Add(Me.lblWirkungsgrad)
        Me.GroupBox6.Controls.Add(Me.lblLuftwiderstand)
        Me.GroupBox6.Controls.Add(Me.lblStirnfläche)
        Me.GroupBox6.Controls.Add(Me.lblRollwiderstand)
        Me.GroupBox6.Controls.Add(Me.lblRadtyp)
        Me.GroupBox6.Controls.Add(Me.cboRadtyp)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 90)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(544, 120)
        Me.GroupBox6.TabIndex = 21
        Me.GroupBox6.TabStop = False
        '
        'lblWirkungsgrad_
        '
        Me.lblWirkungsgrad_.AutoSize = True
        Me.lblWirkungsgrad_.Location = New System.Drawing.Point(513, 71)
        Me.lblWirkungsgrad_.Name = "lblWirkungsgrad_"
        Me.lblWirkungsgrad_.Size = New System.Drawing.Size(15, 13)
        Me.lblWirkungsgrad_.TabIndex = 32
        Me.lblWirkungsgrad_.Text = "%"
        '
        'numWirkungsgrad
        '
        Me.numWirkungsgrad.BackColor = System.Drawing.SystemColors.Control
        Me.numWirkungsgrad.CalculateExact = True
        Me.numWirkungsgrad.Decimale = 2
        Me.numWirkungsgrad.ErrorColor = System.Drawing.Color.Red
        Me.numWirkungsgrad.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.numWirkungsgrad.ErrorMsg = "Nur numerische Eingaben!"
        Me.numWirkungsgrad.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.numWirkungsgrad.ErrorMsgTitle = "Eingabefehler"
        Me.numWirkungsgrad.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.numWirkungsgrad.Location = New System.Drawing.Point(452, 68)
        Me.numWirkungsgrad.MaximumValue = 99
        Me.numWirkungsgrad.MinimumValue = 60
        Me.numWirkungsgrad.Name = "numWirkungsgrad"
        Me.numWirkungsgrad.NegativColor = System.Drawing.Color.Red
        Me.numWirkungsgrad.NegativValue = False
        Me.numWirkungsgrad.NumValue = 0
        Me.numWirkungsgrad.Size = New System.Drawing.Size(54, 20)
        Me.numWirkungsgrad.TabIndex = 31
        Me.numWirkungsgrad.Text = "0"
        Me.numWirkungsgrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numWirkungsgrad.ToolTip = "Nur numerische Eingaben"
        '
        'lblStirnfläche_
        '
        Me.lblStirnfläche_.AutoSize = True
        Me.lblStirnfläche_.Location = New System.Drawing.Point(513, 47)
        Me.lblStirnfläche_.Name = "lblStirnfläche_"
        Me.lblStirnfläche_.Size = New System.Drawing.Size(18, 13)
        Me.lblStirnfläche_.TabIndex = 30
        Me.lblStirnfläche_.Text = "m²"
        '
        'numStirnfläche
        '
        Me.numStirnfläche.BackColor = System.Drawing.SystemColors.Control
        Me.numStirnfläche.CalculateExact = True
        Me.numStirnfläche.Decimale = 2
        Me.numStirnfläche.ErrorColor = System.Drawing.Color.Red
        Me.numStirnfläche.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.numStirnfläche.ErrorMsg = "Nur numerische Eingaben!"
        Me.numStirnfläche.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.numStirnfläche.ErrorMsgTitle = "Eingabefehler"
        Me.numStirnfläche.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.numStirnfläche.Location = New System.Drawing.Point(452, 44)
        Me.numStirnfläche.MaximumValue = 1
        Me.numStirnfläche.MinimumValue = 0.25
        Me.numStirnfläche.Name = "numStirnfläche"
        Me.numStirnfläche.NegativColor = System.Drawing.Color.Red
        Me.numStirnfläche.NegativValue = False
        Me.numStirnfläche.NumValue = 0
        Me.numStirnfläche.Size = New System.Drawing.Size(54, 20)
        Me.numStirnfläche.TabIndex = 29
        Me.numStirnfläche.Text = "0"
        Me.numStirnfläche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numStirnfläche.ToolTip = "Nur numerische Eingaben"
        '
        'numMaxSpeed
        '
        Me.numMaxSpeed.BackColor = System.Drawing.SystemColors.Control
        Me.numMaxSpeed.CalculateExact = True
        Me.numMaxSpeed.Decimale = 0
        Me.numMaxSpeed.ErrorColor = System.Drawing.Color.Red
        Me.numMaxSpeed.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.numMaxSpeed.ErrorMsg = "Nur numerische Eingaben!"
        Me.numMaxSpeed.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.numMaxSpeed.ErrorMsgTitle = "Eingabefehler"
        Me.numMaxSpeed.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.numMaxSpeed.Location = New System.Drawing.Point(181, 92)
        Me.numMaxSpeed.MaximumValue = 65
        Me.numMaxSpeed.MinimumValue = 10
        Me.numMaxSpeed.Name = "numMaxSpeed"
        Me.numMaxSpeed.NegativColor = System.Drawing.Color.Red
        Me.numMaxSpeed.NegativValue = False
        Me.numMaxSpeed.NumValue = 0
        Me.numMaxSpeed.Size = New System.Drawing.Size(54, 20)
        Me.numMaxSpeed.TabIndex = 28
        Me.numMaxSpeed.Text = "0"
        Me.numMaxSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numMaxSpeed.ToolTip = "Nur numerische Eingaben"
        '
        'lblMaxSpeed
        '
        Me.lblMaxSpeed.AutoSize = True
        Me.lblMaxSpeed.Location = New System.Drawing.Point(6, 95)
        Me.lblMaxSpeed.Name = "lblMaxSpeed"
        Me.lblMaxSpeed.Size = New System.Drawing.Size(132, 13)
        Me.lblMaxSpeed.TabIndex = 27
        Me.lblMaxSpeed.Text = "Maximale Geschwindigkeit"
        '
        'numLuftwiderstand
        '
        Me.numLuftwiderstand.BackColor = System.Drawing.SystemColors.Control
        Me.numLuftwiderstand.CalculateExact = True
        Me.numLuftwiderstand.Decimale = 5
        Me.numLuftwiderstand.ErrorColor = System.Drawing.Color.Red
        Me.numLuftwiderstand.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.numLuftwiderstand.ErrorMsg = "Nur numerische Eingaben!"
        Me.numLuftwiderstand.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.numLuftwiderstand.ErrorMsgTitle = "Eingabefehler"
        Me.numLuftwiderstand.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.numLuftwiderstand.Location = New System.Drawing.Point(181, 68)
        Me.numLuftwiderstand.MaximumValue = 1.2
        Me.numLuftwiderstand.MinimumValue = 0.5
        Me.numLuftwiderstand.Name = "numLuftwiderstand"
        Me.numLuftwiderstand.NegativColor = System.Drawing.Color.Red
        Me.numLuftwiderstand.NegativValue = False
        Me.numLuftwiderstand.NumValue = 0
        Me.numLuftwiderstand.Size = New System.Drawing.Size(54, 20)
        Me.numLuftwiderstand.TabIndex = 26
        Me.numLuftwiderstand.Text = "0"
        Me.numLuftwiderstand.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numLuftwiderstand.ToolTip = "Nur numerische Eingaben"
        '
        'numRollwiderstand
        '
        Me.numRollwiderstand.BackColor = System.Drawing.SystemColors.Control
        Me.numRollwiderstand.CalculateExact = True
        Me.numRollwiderstand.Decimale = 5
        Me.numRollwiderstand.ErrorColor = System.Drawing.Color.Red
        Me.numRollwiderstand.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.numRollwiderstand.ErrorMsg = "Nur numerische Eingaben!"
        Me.numRollwiderstand.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.numRollwiderstand.ErrorMsgTitle = "Eingabefehler"
        Me.numRollwiderstand.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.numRollwiderstand.Location = New System.Drawing.Point(181, 44)
        Me.numRollwiderstand.MaximumValue = 0.05
        Me.numRollwiderstand.MinimumValue = 0.0015
        Me.numRollwiderstand.Name = "numRollwiderstand"
        Me.numRollwiderstand.NegativColor = System.Drawing.Color.Red
        Me.numRollwiderstand.NegativValue = False
        Me.numRollwiderstand.NumValue = 0
        Me.numRollwiderstand.Size = New System.Drawing.Size(54, 20)
        Me.numRollwiderstand.TabIndex = 25
        Me.numRollwiderstand.Text = "0"
        Me.numRollwiderstand.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numRollwiderstand.ToolTip = "Nur numerische Eingaben"
        '
        'lblWirkungsgrad
        '
        Me.lblWirkungsgrad.AutoSize = True
        Me.lblWirkungsgrad.Location = New System.Drawing.Point(241, 71)
        Me.lblWirkungsgrad.Name = "lblWirkungsgrad"
        Me.lblWirkungsgrad.Size = New System.Drawing.Size(207, 13)
        Me.lblWirkungsgrad.TabIndex = 24
        Me.lblWirkungsgrad.Text = "Wirkungsgrad des Antriebes (Kette, Lager)"
        '
        'lblLuftwiderstand
        '
        Me.lblLuftwiderstand.AutoSize = True
        Me.lblLuftwiderstand.Location = New System.Drawing.Point(6, 71)
        Me.lblLuftwiderstand.Name = "lblLuftwiderstand"
        Me.lblLuftwiderstand.Size = New System.Drawing.Size(115, 13)
        Me.lblLuftwiderstand.TabIndex = 23
        Me.lblLuftwiderstand.Text = "Luftwiderstandsbeiwert"
        '
        'lblStirnfläche
        '
        Me.lblStirnfläche.AutoSize = True
        Me.lblStirnfläche.Location = New System.Drawing.Point(241, 47)
        Me.lblStirnfläche.Name = "lblStirnfläche"
        Me.lblStirnfläche.Size = New System.Drawing.Size(180, 13)
        Me.lblStirnfläche.TabIndex = 22
        Me.lblStirnfläche.Text = "Stirnfläche des angestömten Objekts"
        '
        'lblRollwiderstand
        '
        Me.lblRollwiderstand.AutoSize = True
        Me.lblRollwiderstand.Location = New System.Drawing.Point(6, 47)
        Me.lblRollwiderstand.Name = "lblRollwiderstand"
        Me.lblRollwiderstand.Size = New System.Drawing.Size(115, 13)
        Me.lblRollwiderstand.TabIndex = 21
        Me.lblRollwiderstand.Text = "Rollwiderstandsbeiwert"
        '
        'lblRadtyp
        '
        Me.lblRadtyp.AutoSize = True
        Me.lblRadtyp.Location = New System.Drawing.Point(6, 24)
        Me.lblRadtyp.Name = "lblRadtyp"
        Me.lblRadtyp.Size = New System.Drawing.Size(111, 13)
        Me.lblRadtyp.TabIndex = 9
        Me.lblRadtyp.Text = "Fahrradtyp auswählen"
        '
        'cboRadtyp
        '
        Me.cboRadtyp.FormattingEnabled = True
        Me.cboRadtyp.Location = New System.Drawing.Point(181, 21)
        Me.cboRadtyp.Name = "cboRadtyp"
        Me.cboRadtyp.Size = New System.Drawing.Size(325, 21)
        Me.cboRadtyp.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.cboRadtyp, "Fahrradtyp auswählen")
        '
        'lblGegenwind_
        '
        Me.lblGegenwind_.AutoSize = True
        Me.lblGegenwind_.Location = New System.Drawing.Point(519, 48)
        Me.lblGegenwind_.Name = "lblGegenwind_"
        Me.lblGegenwind_.Size = New System.Drawing.Size(32, 13)
        Me.lblGegenwind_.TabIndex = 19
        Me.lblGegenwind_.Text = "km/h"
        '
        'numGegenwind
        '
        Me.numGegenwind.CalculateExact = True
        Me.numGegenwind.Decimale = 0
        Me.numGegenwind.ErrorColor = System.Drawing.Color.Red
        Me.numGegenwind.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.numGegenwind.ErrorMsg = "Nur numerische Eingaben!"
        Me.numGegenwind.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.numGegenwind.ErrorMsgTitle = "Eingabefehler"
        Me.numGegenwind.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.numGegenwind.Location = New System.Drawing.Point(462, 45)
        Me.numGegenwind.MaximumValue = 50
        Me.numGegenwind.MinimumValue = -30
        Me.numGegenwind.Name = "numGegenwind"
        Me.numGegenwind.NegativColor = System.Drawing.Color.Red
        Me.numGegenwind.NegativValue = True
        Me.numGegenwind.NumValue = 0
        Me.numGegenwind.Size = New System.Drawing.Size(50, 20)
        Me.numGegenwind.TabIndex = 18
        Me.numGegenwind.Text = "0"
        Me.numGegenwind.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.numGegenwind, "Rückenwind, als Minuswert eingeben!")
        Me.numGegenwind.ToolTip = "Nur numerische Eingaben"
        '
        'numZielhoehe
        '
        Me.numZielhoehe.CalculateExact = True
        Me.numZielhoehe.Decimale = 0
        Me.numZielhoehe.ErrorColor = System.Drawing.Color.Red
        Me.numZielhoehe.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.numZielhoehe.ErrorMsg = "Nur numerische Eingaben!"
        Me.numZielhoehe.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.numZielhoehe.ErrorMsgTitle = "Eingabefehler"
        Me.numZielhoehe.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.numZielhoehe.Location = New System.Drawing.Point(187, 64)
        Me.numZielhoehe.MaximumValue = 3000
        Me.numZielhoehe.MinimumValue = -100
        Me.numZielhoehe.Name = "numZielhoehe"
        Me.numZielhoehe.NegativColor = System.Drawing.Color.Red
        Me.numZielhoehe.NegativValue = True
        Me.numZielhoehe.NumValue = 0
        Me.numZielhoehe.Size = New System.Drawing.Size(54, 20)
        Me.numZielhoehe.TabIndex = 17
        Me.numZielhoehe.Text = "0"
        Me.numZielhoehe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numZielhoehe.ToolTip = "Nur numerische Eingaben"
        '
        'lblZielhoehe_
        '
        Me.lblZielhoehe_.AutoSize = True
        Me.lblZielhoehe_.Location = New System.Drawing.Point(247, 67)
        Me.lblZielhoehe_.Name = "lblZielhoehe_"
        Me.lblZielhoehe_.Size = New System.Drawing.Size(15, 13)
        Me.lblZielhoehe_.TabIndex = 16
        Me.lblZielhoehe_.Text = "m"
        '
        'lblStarthoehe_
        '
        Me.lblStarthoehe_.AutoSize = True
        Me.lblStarthoehe_.Location = New System.Drawing.Point(247, 45)
        Me.lblStarthoehe_.Name = "lblStarthoehe_"
        Me.lblStarthoehe_.Size = New System.Drawing.Size(15, 13)
        Me.lblStarthoehe_.TabIndex = 15
        Me.lblStarthoehe_.Text = "m"
        '
        'numStarthoehe
        '
        Me.numStarthoehe.CalculateExact = True
        Me.numStarthoehe.Decimale = 0
        Me.numStarthoehe.ErrorColor = System.Drawing.Color.Red
        Me.numStarthoehe.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.numStarthoehe.ErrorMsg = "Nur numerische Eingaben!"
        Me.numStarthoehe.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.numStarthoehe.ErrorMsgTitle = "Eingabefehler"
        Me.numStarthoehe.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.numStarthoehe.Location = New System.Drawing.Point(187, 42)
        Me.numStarthoehe.MaximumValue = 3000
        Me.numStarthoehe.MinimumValue = -100
        Me.numStarthoehe.Name = "numStarthoehe"
        Me.numStarthoehe.NegativColor = System.Drawing.Color.Red
        Me.numStarthoehe.NegativValue = True
        Me.numStarthoehe.NumValue = 0
        Me.numStarthoehe.Size = New System.Drawing.Size(54, 20)
        Me.numStarthoehe.TabIndex = 14
        Me.numStarthoehe.Text = "0"
        Me.numStarthoehe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numStarthoehe.ToolTip = "Nur numerische Eingaben"
        '
        'lblGegenwind
        '
        Me.lblGegenwind.AutoSize = True
        Me.lblGegenwind.Location = New System.Drawing.Point(342, 48)
        Me.lblGegenwind.Name = "lblGegenwind"
        Me.lblGegenwind.Size = New System.Drawing.Size(110, 13)
        Me.lblGegenwind.TabIndex = 13
        Me.lblGegenwind.Text = "Gegen-/ Rückenwind"
        Me.ToolTip1.SetToolTip(Me.lblGegenwind, "Rückenwind, als Minuswert eingeben!")
        '
        'lblZiehlhoehe
        '
        Me.lblZiehlhoehe.AutoSize = True
        Me.lblZiehlhoehe.Location = New System.Drawing.Point(6, 67)
        Me.lblZiehlhoehe.Name = "lblZiehlhoehe"
        Me.lblZiehlhoehe.Size = New System.Drawing.Size(91, 13)
        Me.lblZiehlhoehe.TabIndex = 12
        Me.lblZiehlhoehe.Text = "Zielhöhe über NN"
        '
        'lblStarthoehe
        '
        Me.lblStarthoehe.AutoSize = True
        Me.lblStarthoehe.Location = New System.Drawing.Point(7, 45)
        Me.lblStarthoehe.Name = "lblStarthoehe"
        Me.lblStarthoehe.Size = New System.Drawing.Size(96, 13)
        Me.lblStarthoehe.TabIndex = 11
        Me.lblStarthoehe.Text = "Starthöhe über NN"
        '
        'numTemp
        '
        Me.numTemp.CalculateExact = True
        Me.numTemp.Decimale = 1
        Me.numTemp.ErrorColor = System.Drawing.Color.Red
        Me.numTemp.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.numTemp.ErrorMsg = "Nur numerische Eingaben!"
        Me.numTemp.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.numTemp.ErrorMsgTitle = "Eingabefehler"
        Me.numTemp.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.numTemp.Location = New System.Drawing.Point(462, 19)
        Me.numTemp.MaximumValue = 50
        Me.numTemp.MinimumValue = -30
        Me.numTemp.Name = "numTemp"
        Me.numTemp.NegativColor = System.Drawing.Color.Red
        Me.numTemp.NegativValue = True
        Me.numTemp.NumValue = 0
        Me.numTemp.Size = New System.Drawing.Size(50, 20)
        Me.numTemp.TabIndex = 5
        Me.numTemp.Text = "0"
        Me.numTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numTemp.ToolTip = "Nur numerische Eingaben"
        '
        'lblTemp_
        '
        Me.lblTemp_.AutoSize = True
        Me.lblTemp_.Location = New System.Drawing.Point(519, 22)
        Me.lblTemp_.Name = "lblTemp_"
        Me.lblTemp_.Size = New System.Drawing.Size(18, 13)
        Me.lblTemp_.TabIndex = 4
        Me.lblTemp_.Text = "°C"
        '
        'lblTemp
        '
        Me.lblTemp.AutoSize = True
        Me.lblTemp.Location = New System.Drawing.Point(342, 22)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.Size = New System.Drawing.Size(114, 13)
        Me.lblTemp.TabIndex = 3
        Me.lblTemp.Text = "Umgebungstemperatur"
        '
        'numMasse
        '
        Me.numMasse.CalculateExact = True
        Me.numMasse.Decimale = 1
        Me.numMasse.ErrorColor = System.Drawing.Color.Red
        Me.numMasse.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.numMasse.ErrorMsg = "Nur numerische Eingaben!"
        Me.numMasse.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.numMasse.ErrorMsgTitle = "Eingabefehler"
        Me.numMasse.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.numMasse.Location = New System.Drawing.Point(187, 19)
        Me.numMasse.MaximumValue = 200
        Me.numMasse.MinimumValue = 1
        Me.numMasse.Name = "numMasse"
        Me.numMasse.NegativColor = System.Drawing.Color.Red
        Me.numMasse.NegativValue = True
        Me.numMasse.NumValue = 0
        Me.numMasse.Size = New System.Drawing.Size(54, 20)
        Me.numMasse.TabIndex = 2
        Me.numMasse.Text = "0"
        Me.numMasse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numMasse.ToolTip = "Nur numerische Eingaben"
        '
        'lblMasse_
        '
        Me.lblMasse_.AutoSize = True
        Me.lblMasse_.Location = New System.Drawing.Point(247, 22)
        Me.lblMasse_.Name = "lblMasse_"
        Me.lblMasse_.Size = New System.Drawing.Size(19, 13)
        Me.lblMasse_.TabIndex = 1
        Me.lblMasse_.Text = "kg"
        '
        'lblMasse
        '
        Me.lblMasse.AutoSize = True
        Me.lblMasse.Location = New System.Drawing.Point(6, 22)
        Me.lblMasse.Name = "lblMasse"
        Me.lblMasse.Size = New System.Drawing.Size(175, 13)
        Me.lblMasse.TabIndex = 0
        Me.lblMasse.Text = "Masse (Fahrrad + Fahrer + Gepäck)"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(568, 333)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Ergebnisse"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lstErgebnisse)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(554, 320)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'lstErgebnisse
        '
        Me.lstErgebnisse.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstErgebnisse.FormattingEnabled = True
        Me.lstErgebnisse.ItemHeight = 16
        Me.lstErgebnisse.Location = New System.Drawing.Point(6, 19)
        Me.lstErgebnisse.Name = "lstErgebnisse"
        Me.lstErgebnisse.Size = New System.Drawing.Size(542, 292)
        Me.lstErgebnisse.TabIndex = 3
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(568, 333)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Tabelle"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lstTabelle)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(562, 327)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'lstTabelle
        '
        Me.lstTabelle.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTabelle.FormattingEnabled = True
        Me.lstTabelle.HorizontalScrollbar = True
        Me.lstTabelle.ItemHeight = 16
        Me.lstTabelle.Location = New System.Drawing.Point(6, 14)
        Me.lstTabelle.Name = "lstTabelle"
        Me.lstTabelle.Size = New System.Drawing.Size(550, 308)
        Me.lstTabelle.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(568, 333)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Grafik"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnResetZoom)
        Me.GroupBox5.Controls.Add(Me.Chart1)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(562, 330)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'btnResetZoom
        '
        Me.btnResetZoom.BackColor = System.Drawing.SystemColors.Control
        Me.btnResetZoom.Location = New System.Drawing.Point(482, 304)
        Me.btnResetZoom.Name = "btnResetZoom"
        Me.btnResetZoom.Size = New System.Drawing.Size(74, 20)
        Me.btnResetZoom.TabIndex = 1
        Me.btnResetZoom.Text = "Zoom Out"
        Me.ToolTip1.SetToolTip(Me.btnResetZoom, "Zoom zurücksetzen")
        Me.btnResetZoom.UseVisualStyleBackColor = False
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(0, 7)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(562, 323)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
        Me.ToolTip1.SetToolTip(Me.Chart1, "Zoomfunktion: Maustaste drücken, festhalten und nach rechts ziehen")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.ToolStripButton3, Me.ToolStripSeparator3, Me.ToolStripButton4, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(588, 39)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources._31_End_32x32
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "Programm beenden"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources._34_Print_32x32
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.ToolTipText = "Drucken"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources._35_Help_32x32
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.ToolTipText = "Hilfe"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources._38_Info_32x32
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton4.ToolTipText = "Programminformationen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 39)
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Bicycle.chm"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(588, 407)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Leistungsbedarf (Tretleistung) beim Fahrradfahren berechnen"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents numGegenwind As NumValueInputLib.NumValueInput
    Friend WithEvents numZielhoehe As NumValueInputLib.NumValueInput
    Friend WithEvents lblZielhoehe_ As System.Windows.Forms.Label
    Friend WithEvents lblStarthoehe_ As System.Windows.Forms.Label
    Friend WithEvents numStarthoehe As NumValueInputLib.NumValueInput
    Friend WithEvents lblGegenwind As System.Windows.Forms.Label
    Friend WithEvents lblZiehlhoehe As System.Windows.Forms.Label
    Friend WithEvents lblStarthoehe As System.Windows.Forms.Label
    Friend WithEvents numTemp As NumValueInputLib.NumValueInput
    Friend WithEvents lblTemp_ As System.Windows.Forms.Label
    Friend WithEvents lblTemp As System.Windows.Forms.Label
    Friend WithEvents numMasse As NumValueInputLib.NumValueInput
    Friend WithEvents lblMasse_ As System.Windows.Forms.Label
    Friend WithEvents lblMasse As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblGeschwindigkeit_ As System.Windows.Forms.Label
    Friend WithEvents num_v As NumValueInputLib.NumValueInput
    Friend WithEvents lblGeschwindigkeit As System.Windows.Forms.Label
    Friend WithEvents lblWegstrecke_ As System.Windows.Forms.Label
    Friend WithEvents num_s As NumValueInputLib.NumValueInput
    Friend WithEvents lblWegstrecke As System.Windows.Forms.Label
    Friend WithEvents lblFahrzeit_ As System.Windows.Forms.Label
    Friend WithEvents num_t As NumValueInputLib.NumValueInput
    Friend WithEvents lblFahrzeit As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lstErgebnisse As System.Windows.Forms.ListBox
    Friend WithEvents lblGegenwind_ As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lstTabelle As System.Windows.Forms.ListBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lblWirkungsgrad As System.Windows.Forms.Label
    Friend WithEvents lblLuftwiderstand As System.Windows.Forms.Label
    Friend WithEvents lblStirnfläche As System.Windows.Forms.Label
    Friend WithEvents lblRollwiderstand As System.Windows.Forms.Label
    Friend WithEvents lblRadtyp As System.Windows.Forms.Label
    Friend WithEvents cboRadtyp As System.Windows.Forms.ComboBox
    Friend WithEvents btnResetZoom As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents numRollwiderstand As NumValueInputLib.NumValueInput
    Friend WithEvents numLuftwiderstand As NumValueInputLib.NumValueInput
    Friend WithEvents numMaxSpeed As NumValueInputLib.NumValueInput
    Friend WithEvents lblMaxSpeed As System.Windows.Forms.Label
    Friend WithEvents numStirnfläche As NumValueInputLib.NumValueInput
    Friend WithEvents lblStirnfläche_ As System.Windows.Forms.Label
    Friend WithEvents lblWirkungsgrad_ As System.Windows.Forms.Label
    Friend WithEvents numWirkungsgrad As NumValueInputLib.NumValueInput
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator

End Class
