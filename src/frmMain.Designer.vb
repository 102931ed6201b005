<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.txtBox_1_1 = New System.Windows.Forms.TextBox()
        Me.txtBox_1_2 = New System.Windows.Forms.TextBox()
        Me.txtBox_1_3 = New System.Windows.Forms.TextBox()
        Me.txtBox_1_4 = New System.Windows.Forms.TextBox()
        Me.txtBox_1_5 = New System.Windows.Forms.TextBox()
        Me.txtBox_2_1 = New System.Windows.Forms.TextBox()
        Me.txtBox_3_1 = New System.Windows.Forms.TextBox()
        Me.txtBox_4_1 = New System.Windows.Forms.TextBox()
        Me.txtBox_5_1 = New System.Windows.Forms.TextBox()
        Me.txtBox_2_2 = New System.Windows.Forms.TextBox()
        Me.txtBox_2_3 = New System.Windows.Forms.TextBox()
        Me.txtBox_2_4 = New System.Windows.Forms.TextBox()
        Me.txtBox_2_5 = New System.Windows.Forms.TextBox()
        Me.txtBox_3_2 = New System.Windows.Forms.TextBox()
        Me.txtBox_3_3 = New System.Windows.Forms.TextBox()
        Me.txtBox_3_4 = New System.Windows.Forms.TextBox()
        Me.txtBox_3_5 = New System.Windows.Forms.TextBox()
        Me.txtBox_4_2 = New System.Windows.Forms.TextBox()
        Me.txtBox_4_3 = New System.Windows.Forms.TextBox()
        Me.txtBox_4_4 = New System.Windows.Forms.TextBox()
        Me.txtBox_4_5 = New System.Windows.Forms.TextBox()
        Me.txtBox_5_2 = New System.Windows.Forms.TextBox()
        Me.txtBox_5_3 = New System.Windows.Forms.TextBox()
        Me.txtBox_5_4 = New System.Windows.Forms.TextBox()
        Me.txtBox_5_5 = New System.Windows.Forms.TextBox()
        Me.txtCoin_R_1 = New System.Windows.Forms.TextBox()
        Me.txtVoltorb_R_1 = New System.Windows.Forms.TextBox()
        Me.txtVoltorb_R_2 = New System.Windows.Forms.TextBox()
        Me.txtCoin_R_2 = New System.Windows.Forms.TextBox()
        Me.txtVoltorb_R_3 = New System.Windows.Forms.TextBox()
        Me.txtCoin_R_3 = New System.Windows.Forms.TextBox()
        Me.txtVoltorb_R_4 = New System.Windows.Forms.TextBox()
        Me.txtCoin_R_4 = New System.Windows.Forms.TextBox()
        Me.txtVoltorb_R_5 = New System.Windows.Forms.TextBox()
        Me.txtCoin_R_5 = New System.Windows.Forms.TextBox()
        Me.txtCoin_C_1 = New System.Windows.Forms.TextBox()
        Me.txtVoltorb_C_1 = New System.Windows.Forms.TextBox()
        Me.txtVoltorb_C_2 = New System.Windows.Forms.TextBox()
        Me.txtCoin_C_2 = New System.Windows.Forms.TextBox()
        Me.txtVoltorb_C_3 = New System.Windows.Forms.TextBox()
        Me.txtCoin_C_3 = New System.Windows.Forms.TextBox()
        Me.txtVoltorb_C_4 = New System.Windows.Forms.TextBox()
        Me.txtCoin_C_4 = New System.Windows.Forms.TextBox()
        Me.txtVoltorb_C_5 = New System.Windows.Forms.TextBox()
        Me.txtCoin_C_5 = New System.Windows.Forms.TextBox()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.txtRow = New System.Windows.Forms.TextBox()
        Me.txtCol = New System.Windows.Forms.TextBox()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.txtValue = New System.Windows.Forms.TextBox()
        Me.barProgress = New System.Windows.Forms.ProgressBar()
        Me.CalculateWorker = New System.ComponentModel.BackgroundWorker()
        Me.tmrGCCollect = New System.Windows.Forms.Timer(Me.components)
        Me.grpMain = New System.Windows.Forms.GroupBox()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.grpUpdate = New System.Windows.Forms.GroupBox()
        Me.lblValue = New System.Windows.Forms.Label()
        Me.lblCol = New System.Windows.Forms.Label()
        Me.lblRow = New System.Windows.Forms.Label()
        Me.CheckBombWorker = New System.ComponentModel.BackgroundWorker()
        Me.grpLegend = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblLegendYellow = New System.Windows.Forms.Label()
        Me.lblLegendRed = New System.Windows.Forms.Label()
        Me.lblLegendWhite = New System.Windows.Forms.Label()
        Me.lblLegendGreen = New System.Windows.Forms.Label()
        Me.txtLegendRed = New System.Windows.Forms.TextBox()
        Me.txtLegendWhite = New System.Windows.Forms.TextBox()
        Me.txtLegendGreen = New System.Windows.Forms.TextBox()
        Me.grpMain.SuspendLayout()
        Me.grpUpdate.SuspendLayout()
        Me.grpLegend.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtBox_1_1
        '
        Me.txtBox_1_1.BackColor = System.Drawing.Color.White
        Me.txtBox_1_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_1_1.Location = New System.Drawing.Point(13, 20)
        Me.txtBox_1_1.Name = "txtBox_1_1"
        Me.txtBox_1_1.ReadOnly = True
        Me.txtBox_1_1.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_1_1.TabIndex = 0
        Me.txtBox_1_1.TabStop = False
        Me.txtBox_1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_1_2
        '
        Me.txtBox_1_2.BackColor = System.Drawing.Color.White
        Me.txtBox_1_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_1_2.Location = New System.Drawing.Point(39, 20)
        Me.txtBox_1_2.Name = "txtBox_1_2"
        Me.txtBox_1_2.ReadOnly = True
        Me.txtBox_1_2.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_1_2.TabIndex = 1
        Me.txtBox_1_2.TabStop = False
        Me.txtBox_1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_1_3
        '
        Me.txtBox_1_3.BackColor = System.Drawing.Color.White
        Me.txtBox_1_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_1_3.Location = New System.Drawing.Point(65, 20)
        Me.txtBox_1_3.Name = "txtBox_1_3"
        Me.txtBox_1_3.ReadOnly = True
        Me.txtBox_1_3.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_1_3.TabIndex = 2
        Me.txtBox_1_3.TabStop = False
        Me.txtBox_1_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_1_4
        '
        Me.txtBox_1_4.BackColor = System.Drawing.Color.White
        Me.txtBox_1_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_1_4.Location = New System.Drawing.Point(91, 20)
        Me.txtBox_1_4.Name = "txtBox_1_4"
        Me.txtBox_1_4.ReadOnly = True
        Me.txtBox_1_4.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_1_4.TabIndex = 3
        Me.txtBox_1_4.TabStop = False
        Me.txtBox_1_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_1_5
        '
        Me.txtBox_1_5.BackColor = System.Drawing.Color.White
        Me.txtBox_1_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_1_5.Location = New System.Drawing.Point(117, 20)
        Me.txtBox_1_5.Name = "txtBox_1_5"
        Me.txtBox_1_5.ReadOnly = True
        Me.txtBox_1_5.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_1_5.TabIndex = 4
        Me.txtBox_1_5.TabStop = False
        Me.txtBox_1_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_2_1
        '
        Me.txtBox_2_1.BackColor = System.Drawing.Color.White
        Me.txtBox_2_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_2_1.Location = New System.Drawing.Point(13, 46)
        Me.txtBox_2_1.Name = "txtBox_2_1"
        Me.txtBox_2_1.ReadOnly = True
        Me.txtBox_2_1.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_2_1.TabIndex = 5
        Me.txtBox_2_1.TabStop = False
        Me.txtBox_2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_3_1
        '
        Me.txtBox_3_1.BackColor = System.Drawing.Color.White
        Me.txtBox_3_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_3_1.Location = New System.Drawing.Point(13, 72)
        Me.txtBox_3_1.Name = "txtBox_3_1"
        Me.txtBox_3_1.ReadOnly = True
        Me.txtBox_3_1.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_3_1.TabIndex = 6
        Me.txtBox_3_1.TabStop = False
        Me.txtBox_3_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_4_1
        '
        Me.txtBox_4_1.BackColor = System.Drawing.Color.White
        Me.txtBox_4_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_4_1.Location = New System.Drawing.Point(13, 98)
        Me.txtBox_4_1.Name = "txtBox_4_1"
        Me.txtBox_4_1.ReadOnly = True
        Me.txtBox_4_1.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_4_1.TabIndex = 7
        Me.txtBox_4_1.TabStop = False
        Me.txtBox_4_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_5_1
        '
        Me.txtBox_5_1.BackColor = System.Drawing.Color.White
        Me.txtBox_5_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_5_1.Location = New System.Drawing.Point(13, 124)
        Me.txtBox_5_1.Name = "txtBox_5_1"
        Me.txtBox_5_1.ReadOnly = True
        Me.txtBox_5_1.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_5_1.TabIndex = 8
        Me.txtBox_5_1.TabStop = False
        Me.txtBox_5_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_2_2
        '
        Me.txtBox_2_2.BackColor = System.Drawing.Color.White
        Me.txtBox_2_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_2_2.Location = New System.Drawing.Point(39, 46)
        Me.txtBox_2_2.Name = "txtBox_2_2"
        Me.txtBox_2_2.ReadOnly = True
        Me.txtBox_2_2.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_2_2.TabIndex = 9
        Me.txtBox_2_2.TabStop = False
        Me.txtBox_2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_2_3
        '
        Me.txtBox_2_3.BackColor = System.Drawing.Color.White
        Me.txtBox_2_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_2_3.Location = New System.Drawing.Point(65, 46)
        Me.txtBox_2_3.Name = "txtBox_2_3"
        Me.txtBox_2_3.ReadOnly = True
        Me.txtBox_2_3.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_2_3.TabIndex = 10
        Me.txtBox_2_3.TabStop = False
        Me.txtBox_2_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_2_4
        '
        Me.txtBox_2_4.BackColor = System.Drawing.Color.White
        Me.txtBox_2_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_2_4.Location = New System.Drawing.Point(91, 46)
        Me.txtBox_2_4.Name = "txtBox_2_4"
        Me.txtBox_2_4.ReadOnly = True
        Me.txtBox_2_4.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_2_4.TabIndex = 11
        Me.txtBox_2_4.TabStop = False
        Me.txtBox_2_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_2_5
        '
        Me.txtBox_2_5.BackColor = System.Drawing.Color.White
        Me.txtBox_2_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_2_5.Location = New System.Drawing.Point(117, 46)
        Me.txtBox_2_5.Name = "txtBox_2_5"
        Me.txtBox_2_5.ReadOnly = True
        Me.txtBox_2_5.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_2_5.TabIndex = 12
        Me.txtBox_2_5.TabStop = False
        Me.txtBox_2_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_3_2
        '
        Me.txtBox_3_2.BackColor = System.Drawing.Color.White
        Me.txtBox_3_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_3_2.Location = New System.Drawing.Point(39, 72)
        Me.txtBox_3_2.Name = "txtBox_3_2"
        Me.txtBox_3_2.ReadOnly = True
        Me.txtBox_3_2.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_3_2.TabIndex = 13
        Me.txtBox_3_2.TabStop = False
        Me.txtBox_3_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_3_3
        '
        Me.txtBox_3_3.BackColor = System.Drawing.Color.White
        Me.txtBox_3_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_3_3.Location = New System.Drawing.Point(65, 72)
        Me.txtBox_3_3.Name = "txtBox_3_3"
        Me.txtBox_3_3.ReadOnly = True
        Me.txtBox_3_3.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_3_3.TabIndex = 14
        Me.txtBox_3_3.TabStop = False
        Me.txtBox_3_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_3_4
        '
        Me.txtBox_3_4.BackColor = System.Drawing.Color.White
        Me.txtBox_3_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_3_4.Location = New System.Drawing.Point(91, 72)
        Me.txtBox_3_4.Name = "txtBox_3_4"
        Me.txtBox_3_4.ReadOnly = True
        Me.txtBox_3_4.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_3_4.TabIndex = 15
        Me.txtBox_3_4.TabStop = False
        Me.txtBox_3_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_3_5
        '
        Me.txtBox_3_5.BackColor = System.Drawing.Color.White
        Me.txtBox_3_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_3_5.Location = New System.Drawing.Point(117, 72)
        Me.txtBox_3_5.Name = "txtBox_3_5"
        Me.txtBox_3_5.ReadOnly = True
        Me.txtBox_3_5.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_3_5.TabIndex = 16
        Me.txtBox_3_5.TabStop = False
        Me.txtBox_3_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_4_2
        '
        Me.txtBox_4_2.BackColor = System.Drawing.Color.White
        Me.txtBox_4_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_4_2.Location = New System.Drawing.Point(39, 98)
        Me.txtBox_4_2.Name = "txtBox_4_2"
        Me.txtBox_4_2.ReadOnly = True
        Me.txtBox_4_2.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_4_2.TabIndex = 17
        Me.txtBox_4_2.TabStop = False
        Me.txtBox_4_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_4_3
        '
        Me.txtBox_4_3.BackColor = System.Drawing.Color.White
        Me.txtBox_4_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_4_3.Location = New System.Drawing.Point(65, 98)
        Me.txtBox_4_3.Name = "txtBox_4_3"
        Me.txtBox_4_3.ReadOnly = True
        Me.txtBox_4_3.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_4_3.TabIndex = 18
        Me.txtBox_4_3.TabStop = False
        Me.txtBox_4_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_4_4
        '
        Me.txtBox_4_4.BackColor = System.Drawing.Color.White
        Me.txtBox_4_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_4_4.Location = New System.Drawing.Point(91, 98)
        Me.txtBox_4_4.Name = "txtBox_4_4"
        Me.txtBox_4_4.ReadOnly = True
        Me.txtBox_4_4.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_4_4.TabIndex = 19
        Me.txtBox_4_4.TabStop = False
        Me.txtBox_4_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_4_5
        '
        Me.txtBox_4_5.BackColor = System.Drawing.Color.White
        Me.txtBox_4_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_4_5.Location = New System.Drawing.Point(117, 98)
        Me.txtBox_4_5.Name = "txtBox_4_5"
        Me.txtBox_4_5.ReadOnly = True
        Me.txtBox_4_5.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_4_5.TabIndex = 20
        Me.txtBox_4_5.TabStop = False
        Me.txtBox_4_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_5_2
        '
        Me.txtBox_5_2.BackColor = System.Drawing.Color.White
        Me.txtBox_5_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_5_2.Location = New System.Drawing.Point(39, 124)
        Me.txtBox_5_2.Name = "txtBox_5_2"
        Me.txtBox_5_2.ReadOnly = True
        Me.txtBox_5_2.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_5_2.TabIndex = 21
        Me.txtBox_5_2.TabStop = False
        Me.txtBox_5_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_5_3
        '
        Me.txtBox_5_3.BackColor = System.Drawing.Color.White
        Me.txtBox_5_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_5_3.Location = New System.Drawing.Point(65, 124)
        Me.txtBox_5_3.Name = "txtBox_5_3"
        Me.txtBox_5_3.ReadOnly = True
        Me.txtBox_5_3.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_5_3.TabIndex = 22
        Me.txtBox_5_3.TabStop = False
        Me.txtBox_5_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_5_4
        '
        Me.txtBox_5_4.BackColor = System.Drawing.Color.White
        Me.txtBox_5_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_5_4.Location = New System.Drawing.Point(91, 124)
        Me.txtBox_5_4.Name = "txtBox_5_4"
        Me.txtBox_5_4.ReadOnly = True
        Me.txtBox_5_4.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_5_4.TabIndex = 23
        Me.txtBox_5_4.TabStop = False
        Me.txtBox_5_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox_5_5
        '
        Me.txtBox_5_5.BackColor = System.Drawing.Color.White
        Me.txtBox_5_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBox_5_5.Location = New System.Drawing.Point(117, 124)
        Me.txtBox_5_5.Name = "txtBox_5_5"
        Me.txtBox_5_5.ReadOnly = True
        Me.txtBox_5_5.Size = New System.Drawing.Size(20, 20)
        Me.txtBox_5_5.TabIndex = 24
        Me.txtBox_5_5.TabStop = False
        Me.txtBox_5_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCoin_R_1
        '
        Me.txtCoin_R_1.Location = New System.Drawing.Point(161, 20)
        Me.txtCoin_R_1.Name = "txtCoin_R_1"
        Me.txtCoin_R_1.Size = New System.Drawing.Size(20, 20)
        Me.txtCoin_R_1.TabIndex = 25
        Me.txtCoin_R_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVoltorb_R_1
        '
        Me.txtVoltorb_R_1.Location = New System.Drawing.Point(187, 20)
        Me.txtVoltorb_R_1.Name = "txtVoltorb_R_1"
        Me.txtVoltorb_R_1.Size = New System.Drawing.Size(20, 20)
        Me.txtVoltorb_R_1.TabIndex = 26
        Me.txtVoltorb_R_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVoltorb_R_2
        '
        Me.txtVoltorb_R_2.Location = New System.Drawing.Point(187, 46)
        Me.txtVoltorb_R_2.Name = "txtVoltorb_R_2"
        Me.txtVoltorb_R_2.Size = New System.Drawing.Size(20, 20)
        Me.txtVoltorb_R_2.TabIndex = 28
        Me.txtVoltorb_R_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCoin_R_2
        '
        Me.txtCoin_R_2.Location = New System.Drawing.Point(161, 46)
        Me.txtCoin_R_2.Name = "txtCoin_R_2"
        Me.txtCoin_R_2.Size = New System.Drawing.Size(20, 20)
        Me.txtCoin_R_2.TabIndex = 27
        Me.txtCoin_R_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVoltorb_R_3
        '
        Me.txtVoltorb_R_3.Location = New System.Drawing.Point(187, 72)
        Me.txtVoltorb_R_3.Name = "txtVoltorb_R_3"
        Me.txtVoltorb_R_3.Size = New System.Drawing.Size(20, 20)
        Me.txtVoltorb_R_3.TabIndex = 30
        Me.txtVoltorb_R_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCoin_R_3
        '
        Me.txtCoin_R_3.Location = New System.Drawing.Point(161, 72)
        Me.txtCoin_R_3.Name = "txtCoin_R_3"
        Me.txtCoin_R_3.Size = New System.Drawing.Size(20, 20)
        Me.txtCoin_R_3.TabIndex = 29
        Me.txtCoin_R_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVoltorb_R_4
        '
        Me.txtVoltorb_R_4.Location = New System.Drawing.Point(187, 98)
        Me.txtVoltorb_R_4.Name = "txtVoltorb_R_4"
        Me.txtVoltorb_R_4.Size = New System.Drawing.Size(20, 20)
        Me.txtVoltorb_R_4.TabIndex = 32
        Me.txtVoltorb_R_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCoin_R_4
        '
        Me.txtCoin_R_4.Location = New System.Drawing.Point(161, 98)
        Me.txtCoin_R_4.Name = "txtCoin_R_4"
        Me.txtCoin_R_4.Size = New System.Drawing.Size(20, 20)
        Me.txtCoin_R_4.TabIndex = 31
        Me.txtCoin_R_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVoltorb_R_5
        '
        Me.txtVoltorb_R_5.Location = New System.Drawing.Point(187, 124)
        Me.txtVoltorb_R_5.Name = "txtVoltorb_R_5"
        Me.txtVoltorb_R_5.Size = New System.Drawing.Size(20, 20)
        Me.txtVoltorb_R_5.TabIndex = 34
        Me.txtVoltorb_R_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCoin_R_5
        '
        Me.txtCoin_R_5.Location = New System.Drawing.Point(161, 124)
        Me.txtCoin_R_5.Name = "txtCoin_R_5"
        Me.txtCoin_R_5.Size = New System.Drawing.Size(20, 20)
        Me.txtCoin_R_5.TabIndex = 33
        Me.txtCoin_R_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCoin_C_1
        '
        Me.txtCoin_C_1.Location = New System.Drawing.Point(13, 165)
        Me.txtCoin_C_1.Name = "txtCoin_C_1"
        Me.txtCoin_C_1.Size = New System.Drawing.Size(20, 20)
        Me.txtCoin_C_1.TabIndex = 35
        Me.txtCoin_C_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVoltorb_C_1
        '
        Me.txtVoltorb_C_1.Location = New System.Drawing.Point(13, 191)
        Me.txtVoltorb_C_1.Name = "txtVoltorb_C_1"
        Me.txtVoltorb_C_1.Size = New System.Drawing.Size(20, 20)
        Me.txtVoltorb_C_1.TabIndex = 36
        Me.txtVoltorb_C_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVoltorb_C_2
        '
        Me.txtVoltorb_C_2.Location = New System.Drawing.Point(39, 191)
        Me.txtVoltorb_C_2.Name = "txtVoltorb_C_2"
        Me.txtVoltorb_C_2.Size = New System.Drawing.Size(20, 20)
        Me.txtVoltorb_C_2.TabIndex = 38
        Me.txtVoltorb_C_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCoin_C_2
        '
        Me.txtCoin_C_2.Location = New System.Drawing.Point(39, 165)
        Me.txtCoin_C_2.Name = "txtCoin_C_2"
        Me.txtCoin_C_2.Size = New System.Drawing.Size(20, 20)
        Me.txtCoin_C_2.TabIndex = 37
        Me.txtCoin_C_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVoltorb_C_3
        '
        Me.txtVoltorb_C_3.Location = New System.Drawing.Point(65, 191)
        Me.txtVoltorb_C_3.Name = "txtVoltorb_C_3"
        Me.txtVoltorb_C_3.Size = New System.Drawing.Size(20, 20)
        Me.txtVoltorb_C_3.TabIndex = 40
        Me.txtVoltorb_C_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCoin_C_3
        '
        Me.txtCoin_C_3.Location = New System.Drawing.Point(65, 165)
        Me.txtCoin_C_3.Name = "txtCoin_C_3"
        Me.txtCoin_C_3.Size = New System.Drawing.Size(20, 20)
        Me.txtCoin_C_3.TabIndex = 39
        Me.txtCoin_C_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVoltorb_C_4
        '
        Me.txtVoltorb_C_4.Location = New System.Drawing.Point(91, 191)
        Me.txtVoltorb_C_4.Name = "txtVoltorb_C_4"
        Me.txtVoltorb_C_4.Size = New System.Drawing.Size(20, 20)
        Me.txtVoltorb_C_4.TabIndex = 42
        Me.txtVoltorb_C_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCoin_C_4
        '
        Me.txtCoin_C_4.Location = New System.Drawing.Point(91, 165)
        Me.txtCoin_C_4.Name = "txtCoin_C_4"
        Me.txtCoin_C_4.Size = New System.Drawing.Size(20, 20)
        Me.txtCoin_C_4.TabIndex = 41
        Me.txtCoin_C_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVoltorb_C_5
        '
        Me.txtVoltorb_C_5.Location = New System.Drawing.Point(117, 191)
        Me.txtVoltorb_C_5.Name = "txtVoltorb_C_5"
        Me.txtVoltorb_C_5.Size = New System.Drawing.Size(20, 20)
        Me.txtVoltorb_C_5.TabIndex = 44
        Me.txtVoltorb_C_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCoin_C_5
        '
        Me.txtCoin_C_5.Location = New System.Drawing.Point(117, 165)
        Me.txtCoin_C_5.Name = "txtCoin_C_5"
        Me.txtCoin_C_5.Size = New System.Drawing.Size(20, 20)
        Me.txtCoin_C_5.TabIndex = 43
        Me.txtCoin_C_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(161, 162)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(46, 23)
        Me.btnCalculate.TabIndex = 45
        Me.btnCalculate.Text = "Run"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'txtRow
        '
        Me.txtRow.BackColor = System.Drawing.Color.White
        Me.txtRow.Location = New System.Drawing.Point(65, 20)
        Me.txtRow.Name = "txtRow"
        Me.txtRow.ReadOnly = True
        Me.txtRow.Size = New System.Drawing.Size(20, 20)
        Me.txtRow.TabIndex = 47
        Me.txtRow.TabStop = False
        Me.txtRow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCol
        '
        Me.txtCol.BackColor = System.Drawing.Color.White
        Me.txtCol.Location = New System.Drawing.Point(65, 46)
        Me.txtCol.Name = "txtCol"
        Me.txtCol.ReadOnly = True
        Me.txtCol.Size = New System.Drawing.Size(20, 20)
        Me.txtCol.TabIndex = 48
        Me.txtCol.TabStop = False
        Me.txtCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(9, 98)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(76, 23)
        Me.btnUpdate.TabIndex = 50
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(65, 72)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(20, 20)
        Me.txtValue.TabIndex = 49
        Me.txtValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'barProgress
        '
        Me.barProgress.Location = New System.Drawing.Point(13, 217)
        Me.barProgress.Name = "barProgress"
        Me.barProgress.Size = New System.Drawing.Size(194, 14)
        Me.barProgress.Step = 1
        Me.barProgress.TabIndex = 51
        '
        'CalculateWorker
        '
        Me.CalculateWorker.WorkerReportsProgress = True
        Me.CalculateWorker.WorkerSupportsCancellation = True
        '
        'tmrGCCollect
        '
        Me.tmrGCCollect.Enabled = True
        Me.tmrGCCollect.Interval = 1000
        '
        'grpMain
        '
        Me.grpMain.Controls.Add(Me.btnStop)
        Me.grpMain.Controls.Add(Me.lblStatus)
        Me.grpMain.Controls.Add(Me.txtVoltorb_R_2)
        Me.grpMain.Controls.Add(Me.barProgress)
        Me.grpMain.Controls.Add(Me.txtBox_1_1)
        Me.grpMain.Controls.Add(Me.txtBox_1_2)
        Me.grpMain.Controls.Add(Me.txtBox_1_3)
        Me.grpMain.Controls.Add(Me.txtBox_1_4)
        Me.grpMain.Controls.Add(Me.txtBox_1_5)
        Me.grpMain.Controls.Add(Me.txtBox_2_1)
        Me.grpMain.Controls.Add(Me.btnCalculate)
        Me.grpMain.Controls.Add(Me.txtBox_3_1)
        Me.grpMain.Controls.Add(Me.txtVoltorb_C_5)
        Me.grpMain.Controls.Add(Me.txtBox_4_1)
        Me.grpMain.Controls.Add(Me.txtCoin_C_5)
        Me.grpMain.Controls.Add(Me.txtBox_5_1)
        Me.grpMain.Controls.Add(Me.txtVoltorb_C_4)
        Me.grpMain.Controls.Add(Me.txtBox_2_2)
        Me.grpMain.Controls.Add(Me.txtCoin_C_4)
        Me.grpMain.Controls.Add(Me.txtBox_2_3)
        Me.grpMain.Controls.Add(Me.txtVoltorb_C_3)
        Me.grpMain.Controls.Add(Me.txtBox_2_4)
        Me.grpMain.Controls.Add(Me.txtCoin_C_3)
        Me.grpMain.Controls.Add(Me.txtBox_2_5)
        Me.grpMain.Controls.Add(Me.txtVoltorb_C_2)
        Me.grpMain.Controls.Add(Me.txtBox_3_2)
        Me.grpMain.Controls.Add(Me.txtCoin_C_2)
        Me.grpMain.Controls.Add(Me.txtBox_3_3)
        Me.grpMain.Controls.Add(Me.txtVoltorb_C_1)
        Me.grpMain.Controls.Add(Me.txtBox_3_4)
        Me.grpMain.Controls.Add(Me.txtCoin_C_1)
        Me.grpMain.Controls.Add(Me.txtBox_3_5)
        Me.grpMain.Controls.Add(Me.txtVoltorb_R_5)
        Me.grpMain.Controls.Add(Me.txtBox_4_2)
        Me.grpMain.Controls.Add(Me.txtCoin_R_5)
        Me.grpMain.Controls.Add(Me.txtBox_4_3)
        Me.grpMain.Controls.Add(Me.txtVoltorb_R_4)
        Me.grpMain.Controls.Add(Me.txtBox_4_4)
        Me.grpMain.Controls.Add(Me.txtCoin_R_4)
        Me.grpMain.Controls.Add(Me.txtBox_4_5)
        Me.grpMain.Controls.Add(Me.txtVoltorb_R_3)
        Me.grpMain.Controls.Add(Me.txtBox_5_2)
        Me.grpMain.Controls.Add(Me.txtCoin_R_3)
        Me.grpMain.Controls.Add(Me.txtBox_5_3)
        Me.grpMain.Controls.Add(Me.txtBox_5_4)
        Me.grpMain.Controls.Add(Me.txtCoin_R_2)
        Me.grpMain.Controls.Add(Me.txtBox_5_5)
        Me.grpMain.Controls.Add(Me.txtVoltorb_R_1)
        Me.grpMain.Controls.Add(Me.txtCoin_R_1)
        Me.grpMain.Location = New System.Drawing.Point(12, 12)
        Me.grpMain.Name = "grpMain"
        Me.grpMain.Size = New System.Drawing.Size(218, 269)
        Me.grpMain.TabIndex = 52
        Me.grpMain.TabStop = False
        Me.grpMain.Text = "Voltorb Flip"
        '
        'btnStop
        '
        Me.btnStop.Enabled = False
        Me.btnStop.Location = New System.Drawing.Point(161, 189)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(46, 23)
        Me.btnStop.TabIndex = 46
        Me.btnStop.Text = "Stop"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(10, 237)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(10, 13)
        Me.lblStatus.TabIndex = 52
        Me.lblStatus.Text = " "
        '
        'grpUpdate
        '
        Me.grpUpdate.Controls.Add(Me.lblValue)
        Me.grpUpdate.Controls.Add(Me.lblCol)
        Me.grpUpdate.Controls.Add(Me.btnUpdate)
        Me.grpUpdate.Controls.Add(Me.txtValue)
        Me.grpUpdate.Controls.Add(Me.lblRow)
        Me.grpUpdate.Controls.Add(Me.txtRow)
        Me.grpUpdate.Controls.Add(Me.txtCol)
        Me.grpUpdate.Location = New System.Drawing.Point(236, 12)
        Me.grpUpdate.Name = "grpUpdate"
        Me.grpUpdate.Size = New System.Drawing.Size(95, 130)
        Me.grpUpdate.TabIndex = 53
        Me.grpUpdate.TabStop = False
        Me.grpUpdate.Text = "Update Coins"
        '
        'lblValue
        '
        Me.lblValue.AutoSize = True
        Me.lblValue.Location = New System.Drawing.Point(6, 75)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(33, 13)
        Me.lblValue.TabIndex = 49
        Me.lblValue.Text = "Coins"
        '
        'lblCol
        '
        Me.lblCol.AutoSize = True
        Me.lblCol.Location = New System.Drawing.Point(6, 49)
        Me.lblCol.Name = "lblCol"
        Me.lblCol.Size = New System.Drawing.Size(42, 13)
        Me.lblCol.TabIndex = 48
        Me.lblCol.Text = "Column"
        '
        'lblRow
        '
        Me.lblRow.AutoSize = True
        Me.lblRow.Location = New System.Drawing.Point(6, 23)
        Me.lblRow.Name = "lblRow"
        Me.lblRow.Size = New System.Drawing.Size(29, 13)
        Me.lblRow.TabIndex = 0
        Me.lblRow.Text = "Row"
        '
        'CheckBombWorker
        '
        Me.CheckBombWorker.WorkerReportsProgress = True
        '
        'grpLegend
        '
        Me.grpLegend.Controls.Add(Me.Label1)
        Me.grpLegend.Controls.Add(Me.lblLegendYellow)
        Me.grpLegend.Controls.Add(Me.lblLegendRed)
        Me.grpLegend.Controls.Add(Me.lblLegendWhite)
        Me.grpLegend.Controls.Add(Me.lblLegendGreen)
        Me.grpLegend.Controls.Add(Me.txtLegendRed)
        Me.grpLegend.Controls.Add(Me.txtLegendWhite)
        Me.grpLegend.Controls.Add(Me.txtLegendGreen)
        Me.grpLegend.Location = New System.Drawing.Point(238, 153)
        Me.grpLegend.Name = "grpLegend"
        Me.grpLegend.Size = New System.Drawing.Size(92, 128)
        Me.grpLegend.TabIndex = 54
        Me.grpLegend.TabStop = False
        Me.grpLegend.Text = "Legends"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 109)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Possible Voltorb"
        '
        'lblLegendYellow
        '
        Me.lblLegendYellow.AutoSize = True
        Me.lblLegendYellow.ForeColor = System.Drawing.Color.Yellow
        Me.lblLegendYellow.Location = New System.Drawing.Point(4, 96)
        Me.lblLegendYellow.Name = "lblLegendYellow"
        Me.lblLegendYellow.Size = New System.Drawing.Size(35, 13)
        Me.lblLegendYellow.TabIndex = 6
        Me.lblLegendYellow.Text = "TEXT"
        '
        'lblLegendRed
        '
        Me.lblLegendRed.AutoSize = True
        Me.lblLegendRed.Location = New System.Drawing.Point(33, 73)
        Me.lblLegendRed.Name = "lblLegendRed"
        Me.lblLegendRed.Size = New System.Drawing.Size(49, 13)
        Me.lblLegendRed.TabIndex = 5
        Me.lblLegendRed.Text = "= Voltorb"
        '
        'lblLegendWhite
        '
        Me.lblLegendWhite.AutoSize = True
        Me.lblLegendWhite.Location = New System.Drawing.Point(33, 48)
        Me.lblLegendWhite.Name = "lblLegendWhite"
        Me.lblLegendWhite.Size = New System.Drawing.Size(22, 13)
        Me.lblLegendWhite.TabIndex = 4
        Me.lblLegendWhite.Text = "= 1"
        '
        'lblLegendGreen
        '
        Me.lblLegendGreen.AutoSize = True
        Me.lblLegendGreen.Location = New System.Drawing.Point(33, 22)
        Me.lblLegendGreen.Name = "lblLegendGreen"
        Me.lblLegendGreen.Size = New System.Drawing.Size(22, 13)
        Me.lblLegendGreen.TabIndex = 3
        Me.lblLegendGreen.Text = "> 1"
        '
        'txtLegendRed
        '
        Me.txtLegendRed.BackColor = System.Drawing.Color.Red
        Me.txtLegendRed.Enabled = False
        Me.txtLegendRed.Location = New System.Drawing.Point(7, 70)
        Me.txtLegendRed.Name = "txtLegendRed"
        Me.txtLegendRed.Size = New System.Drawing.Size(20, 20)
        Me.txtLegendRed.TabIndex = 2
        '
        'txtLegendWhite
        '
        Me.txtLegendWhite.BackColor = System.Drawing.Color.White
        Me.txtLegendWhite.Enabled = False
        Me.txtLegendWhite.Location = New System.Drawing.Point(7, 45)
        Me.txtLegendWhite.Name = "txtLegendWhite"
        Me.txtLegendWhite.Size = New System.Drawing.Size(20, 20)
        Me.txtLegendWhite.TabIndex = 1
        '
        'txtLegendGreen
        '
        Me.txtLegendGreen.BackColor = System.Drawing.Color.Green
        Me.txtLegendGreen.Enabled = False
        Me.txtLegendGreen.Location = New System.Drawing.Point(7, 19)
        Me.txtLegendGreen.Name = "txtLegendGreen"
        Me.txtLegendGreen.Size = New System.Drawing.Size(20, 20)
        Me.txtLegendGreen.TabIndex = 0
        '
        'frmMain
        '
        Me.AcceptButton = Me.btnCalculate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(343, 292)
        Me.Controls.Add(Me.grpLegend)
        Me.Controls.Add(Me.grpUpdate)
        Me.Controls.Add(Me.grpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Voltorb Flip Calculator"
        Me.grpMain.ResumeLayout(False)
        Me.grpMain.PerformLayout()
        Me.grpUpdate.ResumeLayout(False)
        Me.grpUpdate.PerformLayout()
        Me.grpLegend.ResumeLayout(False)
        Me.grpLegend.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtBox_1_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_1_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_1_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_1_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_1_5 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_2_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_3_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_4_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_5_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_2_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_2_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_2_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_2_5 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_3_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_3_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_3_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_3_5 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_4_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_4_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_4_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_4_5 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_5_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_5_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_5_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox_5_5 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoin_R_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtVoltorb_R_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtVoltorb_R_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoin_R_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtVoltorb_R_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoin_R_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtVoltorb_R_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoin_R_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtVoltorb_R_5 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoin_R_5 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoin_C_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtVoltorb_C_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtVoltorb_C_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoin_C_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtVoltorb_C_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoin_C_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtVoltorb_C_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoin_C_4 As System.Windows.Forms.TextBox
    Friend WithEvents txtVoltorb_C_5 As System.Windows.Forms.TextBox
    Friend WithEvents txtCoin_C_5 As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents txtRow As System.Windows.Forms.TextBox
    Friend WithEvents txtCol As System.Windows.Forms.TextBox
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents barProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents CalculateWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents tmrGCCollect As System.Windows.Forms.Timer
    Friend WithEvents grpMain As System.Windows.Forms.GroupBox
    Friend WithEvents grpUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents lblRow As System.Windows.Forms.Label
    Friend WithEvents lblCol As System.Windows.Forms.Label
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents CheckBombWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents grpLegend As System.Windows.Forms.GroupBox
    Friend WithEvents txtLegendGreen As System.Windows.Forms.TextBox
    Friend WithEvents txtLegendRed As System.Windows.Forms.TextBox
    Friend WithEvents txtLegendWhite As System.Windows.Forms.TextBox
    Friend WithEvents lblLegendRed As System.Windows.Forms.Label
    Friend WithEvents lblLegendWhite As System.Windows.Forms.Label
    Friend WithEvents lblLegendGreen As System.Windows.Forms.Label
    Friend WithEvents lblLegendYellow As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnStop As System.Windows.Forms.Button

End Class
