<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CWBeacon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CWBeacon))
        Me.Data1 = New System.Windows.Forms.TextBox()
        Me.BatteryV = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.HexEntry = New System.Windows.Forms.Label()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataEntry = New System.Windows.Forms.GroupBox()
        Me.Decode1 = New System.Windows.Forms.Button()
        Me.FrameStep = New System.Windows.Forms.Button()
        Me.SaveInput = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Input = New System.Windows.Forms.TextBox()
        Me.Data4 = New System.Windows.Forms.TextBox()
        Me.Data3 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Data2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Telemetry = New System.Windows.Forms.GroupBox()
        Me.Fast = New System.Windows.Forms.TextBox()
        Me.SlowT = New System.Windows.Forms.TextBox()
        Me.VSLow = New System.Windows.Forms.TextBox()
        Me.TLMOff = New System.Windows.Forms.TextBox()
        Me.FastL = New System.Windows.Forms.Label()
        Me.SlowL = New System.Windows.Forms.Label()
        Me.VerySlowL = New System.Windows.Forms.Label()
        Me.OFFL = New System.Windows.Forms.Label()
        Me.TelModesL = New System.Windows.Forms.Label()
        Me.packetGen = New System.Windows.Forms.TextBox()
        Me.PacketL = New System.Windows.Forms.Label()
        Me.Morse = New System.Windows.Forms.TextBox()
        Me.MorseL = New System.Windows.Forms.Label()
        Me.SHFRx = New System.Windows.Forms.TextBox()
        Me.Beacon = New System.Windows.Forms.TextBox()
        Me.FMTx = New System.Windows.Forms.TextBox()
        Me.LinearTx = New System.Windows.Forms.TextBox()
        Me.SHFL = New System.Windows.Forms.Label()
        Me.BeaconL = New System.Windows.Forms.Label()
        Me.FMTxL = New System.Windows.Forms.Label()
        Me.LinearTxL = New System.Windows.Forms.Label()
        Me.RFModulesL = New System.Windows.Forms.Label()
        Me.Rx1Audio = New System.Windows.Forms.TextBox()
        Me.modem2 = New System.Windows.Forms.TextBox()
        Me.Rx0Audio = New System.Windows.Forms.TextBox()
        Me.modem1 = New System.Windows.Forms.TextBox()
        Me.Rx1L = New System.Windows.Forms.Label()
        Me.ToneL = New System.Windows.Forms.Label()
        Me.Rx0L = New System.Windows.Forms.Label()
        Me.ModemL = New System.Windows.Forms.Label()
        Me.MUXLabel = New System.Windows.Forms.Label()
        Me.ROMID = New System.Windows.Forms.TextBox()
        Me.Message = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Mode = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveResultstofileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFD1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.SaveFD2 = New System.Windows.Forms.SaveFileDialog()
        Me.DataEntry.SuspendLayout()
        Me.Telemetry.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Data1
        '
        Me.Data1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Data1.Location = New System.Drawing.Point(384, 128)
        Me.Data1.Margin = New System.Windows.Forms.Padding(4)
        Me.Data1.Name = "Data1"
        Me.Data1.Size = New System.Drawing.Size(95, 23)
        Me.Data1.TabIndex = 1
        '
        'BatteryV
        '
        Me.BatteryV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BatteryV.Location = New System.Drawing.Point(203, 49)
        Me.BatteryV.Margin = New System.Windows.Forms.Padding(4)
        Me.BatteryV.Name = "BatteryV"
        Me.BatteryV.Size = New System.Drawing.Size(73, 23)
        Me.BatteryV.TabIndex = 1
        Me.BatteryV.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 49)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Battery Voltage (Volts)"
        '
        'HexEntry
        '
        Me.HexEntry.AutoSize = True
        Me.HexEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HexEntry.Location = New System.Drawing.Point(309, 128)
        Me.HexEntry.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HexEntry.Name = "HexEntry"
        Me.HexEntry.Size = New System.Drawing.Size(58, 17)
        Me.HexEntry.TabIndex = 3
        Me.HexEntry.Text = "Data #1"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(853, 827)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(100, 28)
        Me.ExitButton.TabIndex = 5
        Me.ExitButton.Text = "Exit"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(299, 39)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(363, 29)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "DravoTor CW Beacon Decoder"
        '
        'DataEntry
        '
        Me.DataEntry.Controls.Add(Me.Decode1)
        Me.DataEntry.Controls.Add(Me.FrameStep)
        Me.DataEntry.Controls.Add(Me.SaveInput)
        Me.DataEntry.Controls.Add(Me.Label11)
        Me.DataEntry.Controls.Add(Me.Label10)
        Me.DataEntry.Controls.Add(Me.Input)
        Me.DataEntry.Controls.Add(Me.Data4)
        Me.DataEntry.Controls.Add(Me.Data3)
        Me.DataEntry.Controls.Add(Me.Label6)
        Me.DataEntry.Controls.Add(Me.Label5)
        Me.DataEntry.Controls.Add(Me.Label4)
        Me.DataEntry.Controls.Add(Me.Data2)
        Me.DataEntry.Controls.Add(Me.Label3)
        Me.DataEntry.Controls.Add(Me.Data1)
        Me.DataEntry.Controls.Add(Me.HexEntry)
        Me.DataEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataEntry.Location = New System.Drawing.Point(32, 79)
        Me.DataEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.DataEntry.Name = "DataEntry"
        Me.DataEntry.Padding = New System.Windows.Forms.Padding(4)
        Me.DataEntry.Size = New System.Drawing.Size(939, 217)
        Me.DataEntry.TabIndex = 8
        Me.DataEntry.TabStop = False
        Me.DataEntry.Text = "Data Entry"
        '
        'Decode1
        '
        Me.Decode1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Decode1.Location = New System.Drawing.Point(651, 167)
        Me.Decode1.Margin = New System.Windows.Forms.Padding(4)
        Me.Decode1.Name = "Decode1"
        Me.Decode1.Size = New System.Drawing.Size(100, 28)
        Me.Decode1.TabIndex = 12
        Me.Decode1.Text = "Decode"
        Me.Decode1.UseVisualStyleBackColor = True
        '
        'FrameStep
        '
        Me.FrameStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameStep.Location = New System.Drawing.Point(757, 39)
        Me.FrameStep.Margin = New System.Windows.Forms.Padding(4)
        Me.FrameStep.Name = "FrameStep"
        Me.FrameStep.Size = New System.Drawing.Size(100, 28)
        Me.FrameStep.TabIndex = 13
        Me.FrameStep.Text = "Step"
        Me.FrameStep.UseVisualStyleBackColor = True
        '
        'SaveInput
        '
        Me.SaveInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveInput.Location = New System.Drawing.Point(800, 167)
        Me.SaveInput.Margin = New System.Windows.Forms.Padding(4)
        Me.SaveInput.Name = "SaveInput"
        Me.SaveInput.Size = New System.Drawing.Size(100, 28)
        Me.SaveInput.TabIndex = 10
        Me.SaveInput.Text = "Save Input"
        Me.SaveInput.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(11, 128)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(142, 17)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Manual Data Entry"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(32, 39)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 17)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "File Input Data "
        '
        'Input
        '
        Me.Input.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Input.Location = New System.Drawing.Point(171, 30)
        Me.Input.Margin = New System.Windows.Forms.Padding(4)
        Me.Input.Multiline = True
        Me.Input.Name = "Input"
        Me.Input.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Input.Size = New System.Drawing.Size(553, 78)
        Me.Input.TabIndex = 9
        '
        'Data4
        '
        Me.Data4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Data4.Location = New System.Drawing.Point(885, 128)
        Me.Data4.Margin = New System.Windows.Forms.Padding(4)
        Me.Data4.Name = "Data4"
        Me.Data4.Size = New System.Drawing.Size(31, 23)
        Me.Data4.TabIndex = 4
        '
        'Data3
        '
        Me.Data3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Data3.Location = New System.Drawing.Point(747, 128)
        Me.Data3.Margin = New System.Windows.Forms.Padding(4)
        Me.Data3.Name = "Data3"
        Me.Data3.Size = New System.Drawing.Size(52, 23)
        Me.Data3.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(811, 128)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 17)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Data #4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(683, 128)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 17)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Data #3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(171, 128)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Callsign: KIWI"
        '
        'Data2
        '
        Me.Data2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Data2.Location = New System.Drawing.Point(565, 128)
        Me.Data2.Margin = New System.Windows.Forms.Padding(4)
        Me.Data2.Name = "Data2"
        Me.Data2.Size = New System.Drawing.Size(95, 23)
        Me.Data2.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(491, 128)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Data #2"
        '
        'Telemetry
        '
        Me.Telemetry.Controls.Add(Me.Fast)
        Me.Telemetry.Controls.Add(Me.SlowT)
        Me.Telemetry.Controls.Add(Me.VSLow)
        Me.Telemetry.Controls.Add(Me.TLMOff)
        Me.Telemetry.Controls.Add(Me.FastL)
        Me.Telemetry.Controls.Add(Me.SlowL)
        Me.Telemetry.Controls.Add(Me.VerySlowL)
        Me.Telemetry.Controls.Add(Me.OFFL)
        Me.Telemetry.Controls.Add(Me.TelModesL)
        Me.Telemetry.Controls.Add(Me.packetGen)
        Me.Telemetry.Controls.Add(Me.PacketL)
        Me.Telemetry.Controls.Add(Me.Morse)
        Me.Telemetry.Controls.Add(Me.MorseL)
        Me.Telemetry.Controls.Add(Me.SHFRx)
        Me.Telemetry.Controls.Add(Me.Beacon)
        Me.Telemetry.Controls.Add(Me.FMTx)
        Me.Telemetry.Controls.Add(Me.LinearTx)
        Me.Telemetry.Controls.Add(Me.SHFL)
        Me.Telemetry.Controls.Add(Me.BeaconL)
        Me.Telemetry.Controls.Add(Me.FMTxL)
        Me.Telemetry.Controls.Add(Me.LinearTxL)
        Me.Telemetry.Controls.Add(Me.RFModulesL)
        Me.Telemetry.Controls.Add(Me.Rx1Audio)
        Me.Telemetry.Controls.Add(Me.modem2)
        Me.Telemetry.Controls.Add(Me.Rx0Audio)
        Me.Telemetry.Controls.Add(Me.modem1)
        Me.Telemetry.Controls.Add(Me.Rx1L)
        Me.Telemetry.Controls.Add(Me.ToneL)
        Me.Telemetry.Controls.Add(Me.Rx0L)
        Me.Telemetry.Controls.Add(Me.ModemL)
        Me.Telemetry.Controls.Add(Me.MUXLabel)
        Me.Telemetry.Controls.Add(Me.ROMID)
        Me.Telemetry.Controls.Add(Me.Message)
        Me.Telemetry.Controls.Add(Me.Label9)
        Me.Telemetry.Controls.Add(Me.Label8)
        Me.Telemetry.Controls.Add(Me.Mode)
        Me.Telemetry.Controls.Add(Me.Label7)
        Me.Telemetry.Controls.Add(Me.Label1)
        Me.Telemetry.Controls.Add(Me.BatteryV)
        Me.Telemetry.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Telemetry.Location = New System.Drawing.Point(32, 305)
        Me.Telemetry.Margin = New System.Windows.Forms.Padding(4)
        Me.Telemetry.Name = "Telemetry"
        Me.Telemetry.Padding = New System.Windows.Forms.Padding(4)
        Me.Telemetry.Size = New System.Drawing.Size(917, 502)
        Me.Telemetry.TabIndex = 9
        Me.Telemetry.TabStop = False
        Me.Telemetry.Text = "Telemetry"
        '
        'Fast
        '
        Me.Fast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fast.Location = New System.Drawing.Point(736, 453)
        Me.Fast.Margin = New System.Windows.Forms.Padding(4)
        Me.Fast.Name = "Fast"
        Me.Fast.Size = New System.Drawing.Size(41, 23)
        Me.Fast.TabIndex = 39
        Me.Fast.TabStop = False
        '
        'SlowT
        '
        Me.SlowT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SlowT.Location = New System.Drawing.Point(576, 453)
        Me.SlowT.Margin = New System.Windows.Forms.Padding(4)
        Me.SlowT.Name = "SlowT"
        Me.SlowT.Size = New System.Drawing.Size(41, 23)
        Me.SlowT.TabIndex = 38
        Me.SlowT.TabStop = False
        '
        'VSLow
        '
        Me.VSLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VSLow.Location = New System.Drawing.Point(427, 453)
        Me.VSLow.Margin = New System.Windows.Forms.Padding(4)
        Me.VSLow.Name = "VSLow"
        Me.VSLow.Size = New System.Drawing.Size(41, 23)
        Me.VSLow.TabIndex = 37
        Me.VSLow.TabStop = False
        '
        'TLMOff
        '
        Me.TLMOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TLMOff.Location = New System.Drawing.Point(256, 453)
        Me.TLMOff.Margin = New System.Windows.Forms.Padding(4)
        Me.TLMOff.Name = "TLMOff"
        Me.TLMOff.Size = New System.Drawing.Size(41, 23)
        Me.TLMOff.TabIndex = 36
        Me.TLMOff.TabStop = False
        '
        'FastL
        '
        Me.FastL.AutoSize = True
        Me.FastL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FastL.Location = New System.Drawing.Point(715, 423)
        Me.FastL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FastL.Name = "FastL"
        Me.FastL.Size = New System.Drawing.Size(120, 17)
        Me.FastL.TabIndex = 35
        Me.FastL.Text = "Fast (Continuous)"
        '
        'SlowL
        '
        Me.SlowL.AutoSize = True
        Me.SlowL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SlowL.Location = New System.Drawing.Point(544, 423)
        Me.SlowL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SlowL.Name = "SlowL"
        Me.SlowL.Size = New System.Drawing.Size(126, 17)
        Me.SlowL.TabIndex = 34
        Me.SlowL.Text = "Slow (30 Seconds)"
        '
        'VerySlowL
        '
        Me.VerySlowL.AutoSize = True
        Me.VerySlowL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerySlowL.Location = New System.Drawing.Point(373, 423)
        Me.VerySlowL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.VerySlowL.Name = "VerySlowL"
        Me.VerySlowL.Size = New System.Drawing.Size(145, 17)
        Me.VerySlowL.TabIndex = 33
        Me.VerySlowL.Text = "Very Slow (5 Minutes)"
        '
        'OFFL
        '
        Me.OFFL.AutoSize = True
        Me.OFFL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OFFL.Location = New System.Drawing.Point(256, 423)
        Me.OFFL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OFFL.Name = "OFFL"
        Me.OFFL.Size = New System.Drawing.Size(27, 17)
        Me.OFFL.TabIndex = 32
        Me.OFFL.Text = "Off"
        '
        'TelModesL
        '
        Me.TelModesL.AutoSize = True
        Me.TelModesL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TelModesL.Location = New System.Drawing.Point(32, 423)
        Me.TelModesL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TelModesL.Name = "TelModesL"
        Me.TelModesL.Size = New System.Drawing.Size(132, 17)
        Me.TelModesL.TabIndex = 31
        Me.TelModesL.Text = "Telemetry Modes"
        '
        'packetGen
        '
        Me.packetGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.packetGen.Location = New System.Drawing.Point(416, 364)
        Me.packetGen.Margin = New System.Windows.Forms.Padding(4)
        Me.packetGen.Name = "packetGen"
        Me.packetGen.Size = New System.Drawing.Size(41, 23)
        Me.packetGen.TabIndex = 30
        Me.packetGen.TabStop = False
        '
        'PacketL
        '
        Me.PacketL.AutoSize = True
        Me.PacketL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PacketL.Location = New System.Drawing.Point(384, 335)
        Me.PacketL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PacketL.Name = "PacketL"
        Me.PacketL.Size = New System.Drawing.Size(109, 17)
        Me.PacketL.TabIndex = 29
        Me.PacketL.Text = "1200bps packet"
        '
        'Morse
        '
        Me.Morse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Morse.Location = New System.Drawing.Point(256, 364)
        Me.Morse.Margin = New System.Windows.Forms.Padding(4)
        Me.Morse.Name = "Morse"
        Me.Morse.Size = New System.Drawing.Size(41, 23)
        Me.Morse.TabIndex = 28
        Me.Morse.TabStop = False
        '
        'MorseL
        '
        Me.MorseL.AutoSize = True
        Me.MorseL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MorseL.Location = New System.Drawing.Point(245, 335)
        Me.MorseL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MorseL.Name = "MorseL"
        Me.MorseL.Size = New System.Drawing.Size(51, 17)
        Me.MorseL.TabIndex = 27
        Me.MorseL.Text = "Morse "
        '
        'SHFRx
        '
        Me.SHFRx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHFRx.Location = New System.Drawing.Point(736, 286)
        Me.SHFRx.Margin = New System.Windows.Forms.Padding(4)
        Me.SHFRx.Name = "SHFRx"
        Me.SHFRx.Size = New System.Drawing.Size(41, 23)
        Me.SHFRx.TabIndex = 26
        Me.SHFRx.TabStop = False
        '
        'Beacon
        '
        Me.Beacon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Beacon.Location = New System.Drawing.Point(565, 286)
        Me.Beacon.Margin = New System.Windows.Forms.Padding(4)
        Me.Beacon.Name = "Beacon"
        Me.Beacon.Size = New System.Drawing.Size(41, 23)
        Me.Beacon.TabIndex = 25
        Me.Beacon.TabStop = False
        '
        'FMTx
        '
        Me.FMTx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FMTx.Location = New System.Drawing.Point(416, 286)
        Me.FMTx.Margin = New System.Windows.Forms.Padding(4)
        Me.FMTx.Name = "FMTx"
        Me.FMTx.Size = New System.Drawing.Size(41, 23)
        Me.FMTx.TabIndex = 24
        Me.FMTx.TabStop = False
        '
        'LinearTx
        '
        Me.LinearTx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinearTx.Location = New System.Drawing.Point(256, 286)
        Me.LinearTx.Margin = New System.Windows.Forms.Padding(4)
        Me.LinearTx.Name = "LinearTx"
        Me.LinearTx.Size = New System.Drawing.Size(41, 23)
        Me.LinearTx.TabIndex = 23
        Me.LinearTx.TabStop = False
        '
        'SHFL
        '
        Me.SHFL.AutoSize = True
        Me.SHFL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHFL.Location = New System.Drawing.Point(715, 256)
        Me.SHFL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHFL.Name = "SHFL"
        Me.SHFL.Size = New System.Drawing.Size(64, 17)
        Me.SHFL.TabIndex = 22
        Me.SHFL.Text = "23CM Rx"
        '
        'BeaconL
        '
        Me.BeaconL.AutoSize = True
        Me.BeaconL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeaconL.Location = New System.Drawing.Point(533, 256)
        Me.BeaconL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BeaconL.Name = "BeaconL"
        Me.BeaconL.Size = New System.Drawing.Size(96, 17)
        Me.BeaconL.TabIndex = 21
        Me.BeaconL.Text = "70CM Beacon"
        '
        'FMTxL
        '
        Me.FMTxL.AutoSize = True
        Me.FMTxL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FMTxL.Location = New System.Drawing.Point(416, 256)
        Me.FMTxL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FMTxL.Name = "FMTxL"
        Me.FMTxL.Size = New System.Drawing.Size(46, 17)
        Me.FMTxL.TabIndex = 20
        Me.FMTxL.Text = "FM Tx"
        '
        'LinearTxL
        '
        Me.LinearTxL.AutoSize = True
        Me.LinearTxL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinearTxL.Location = New System.Drawing.Point(245, 256)
        Me.LinearTxL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinearTxL.Name = "LinearTxL"
        Me.LinearTxL.Size = New System.Drawing.Size(67, 17)
        Me.LinearTxL.TabIndex = 19
        Me.LinearTxL.Text = "Linear Tx"
        '
        'RFModulesL
        '
        Me.RFModulesL.AutoSize = True
        Me.RFModulesL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RFModulesL.Location = New System.Drawing.Point(43, 295)
        Me.RFModulesL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RFModulesL.Name = "RFModulesL"
        Me.RFModulesL.Size = New System.Drawing.Size(93, 17)
        Me.RFModulesL.TabIndex = 18
        Me.RFModulesL.Text = "RF Modules"
        '
        'Rx1Audio
        '
        Me.Rx1Audio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rx1Audio.Location = New System.Drawing.Point(736, 197)
        Me.Rx1Audio.Margin = New System.Windows.Forms.Padding(4)
        Me.Rx1Audio.Name = "Rx1Audio"
        Me.Rx1Audio.Size = New System.Drawing.Size(41, 23)
        Me.Rx1Audio.TabIndex = 17
        Me.Rx1Audio.TabStop = False
        '
        'modem2
        '
        Me.modem2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modem2.Location = New System.Drawing.Point(565, 197)
        Me.modem2.Margin = New System.Windows.Forms.Padding(4)
        Me.modem2.Name = "modem2"
        Me.modem2.Size = New System.Drawing.Size(41, 23)
        Me.modem2.TabIndex = 16
        Me.modem2.TabStop = False
        '
        'Rx0Audio
        '
        Me.Rx0Audio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rx0Audio.Location = New System.Drawing.Point(416, 197)
        Me.Rx0Audio.Margin = New System.Windows.Forms.Padding(4)
        Me.Rx0Audio.Name = "Rx0Audio"
        Me.Rx0Audio.Size = New System.Drawing.Size(41, 23)
        Me.Rx0Audio.TabIndex = 15
        Me.Rx0Audio.TabStop = False
        '
        'modem1
        '
        Me.modem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modem1.Location = New System.Drawing.Point(256, 197)
        Me.modem1.Margin = New System.Windows.Forms.Padding(4)
        Me.modem1.Name = "modem1"
        Me.modem1.Size = New System.Drawing.Size(41, 23)
        Me.modem1.TabIndex = 14
        Me.modem1.TabStop = False
        '
        'Rx1L
        '
        Me.Rx1L.AutoSize = True
        Me.Rx1L.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rx1L.Location = New System.Drawing.Point(725, 167)
        Me.Rx1L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Rx1L.Name = "Rx1L"
        Me.Rx1L.Size = New System.Drawing.Size(72, 17)
        Me.Rx1L.TabIndex = 13
        Me.Rx1L.Text = "Rx1 Audio"
        '
        'ToneL
        '
        Me.ToneL.AutoSize = True
        Me.ToneL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToneL.Location = New System.Drawing.Point(544, 167)
        Me.ToneL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ToneL.Name = "ToneL"
        Me.ToneL.Size = New System.Drawing.Size(90, 17)
        Me.ToneL.TabIndex = 12
        Me.ToneL.Text = "1200 Modem"
        '
        'Rx0L
        '
        Me.Rx0L.AutoSize = True
        Me.Rx0L.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rx0L.Location = New System.Drawing.Point(405, 167)
        Me.Rx0L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Rx0L.Name = "Rx0L"
        Me.Rx0L.Size = New System.Drawing.Size(72, 17)
        Me.Rx0L.TabIndex = 11
        Me.Rx0L.Text = "Rx0 Audio"
        '
        'ModemL
        '
        Me.ModemL.AutoSize = True
        Me.ModemL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModemL.Location = New System.Drawing.Point(245, 167)
        Me.ModemL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ModemL.Name = "ModemL"
        Me.ModemL.Size = New System.Drawing.Size(90, 17)
        Me.ModemL.TabIndex = 10
        Me.ModemL.Text = "9600 Modem"
        '
        'MUXLabel
        '
        Me.MUXLabel.AutoSize = True
        Me.MUXLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MUXLabel.Location = New System.Drawing.Point(21, 197)
        Me.MUXLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MUXLabel.Name = "MUXLabel"
        Me.MUXLabel.Size = New System.Drawing.Size(157, 17)
        Me.MUXLabel.TabIndex = 9
        Me.MUXLabel.Text = "FM Tx Source (MUX)"
        '
        'ROMID
        '
        Me.ROMID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ROMID.Location = New System.Drawing.Point(640, 49)
        Me.ROMID.Margin = New System.Windows.Forms.Padding(4)
        Me.ROMID.Name = "ROMID"
        Me.ROMID.Size = New System.Drawing.Size(73, 23)
        Me.ROMID.TabIndex = 8
        Me.ROMID.TabStop = False
        '
        'Message
        '
        Me.Message.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Message.Location = New System.Drawing.Point(437, 49)
        Me.Message.Margin = New System.Windows.Forms.Padding(4)
        Me.Message.Name = "Message"
        Me.Message.Size = New System.Drawing.Size(73, 23)
        Me.Message.TabIndex = 7
        Me.Message.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(555, 59)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 17)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "ROM ID"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(320, 49)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 17)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Message ID"
        '
        'Mode
        '
        Me.Mode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mode.Location = New System.Drawing.Point(171, 98)
        Me.Mode.Margin = New System.Windows.Forms.Padding(4)
        Me.Mode.Name = "Mode"
        Me.Mode.Size = New System.Drawing.Size(180, 23)
        Me.Mode.TabIndex = 4
        Me.Mode.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(21, 108)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 17)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Mode (Binary)"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(979, 28)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.PasteToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveResultstofileToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(44, 24)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(202, 24)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(202, 24)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(202, 24)
        Me.SaveToolStripMenuItem.Text = "Save Input to File"
        '
        'SaveResultstofileToolStripMenuItem
        '
        Me.SaveResultstofileToolStripMenuItem.Name = "SaveResultstofileToolStripMenuItem"
        Me.SaveResultstofileToolStripMenuItem.Size = New System.Drawing.Size(202, 24)
        Me.SaveResultstofileToolStripMenuItem.Text = "Save Results to file"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(202, 24)
        Me.PrintToolStripMenuItem.Text = "Print Results"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(199, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(202, 24)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.HelpToolStripMenuItem1})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(53, 24)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 24)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(152, 24)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SaveFD1
        '
        Me.SaveFD1.CreatePrompt = True
        Me.SaveFD1.DefaultExt = "txt"
        Me.SaveFD1.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'SaveFD2
        '
        Me.SaveFD2.CreatePrompt = True
        Me.SaveFD2.DefaultExt = "txt"
        Me.SaveFD2.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        '
        'CWBeacon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(979, 875)
        Me.Controls.Add(Me.Telemetry)
        Me.Controls.Add(Me.DataEntry)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "CWBeacon"
        Me.Text = "DravoTor CW Beacon Decoder"
        Me.DataEntry.ResumeLayout(False)
        Me.DataEntry.PerformLayout()
        Me.Telemetry.ResumeLayout(False)
        Me.Telemetry.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Data1 As System.Windows.Forms.TextBox
    Friend WithEvents BatteryV As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents HexEntry As System.Windows.Forms.Label
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DataEntry As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Data2 As System.Windows.Forms.TextBox
    Friend WithEvents Data3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Data4 As System.Windows.Forms.TextBox
    Friend WithEvents Telemetry As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ROMID As System.Windows.Forms.TextBox
    Friend WithEvents Message As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Mode As System.Windows.Forms.TextBox
    Friend WithEvents SaveInput As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveResultstofileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Decode1 As System.Windows.Forms.Button
    Friend WithEvents MUXLabel As System.Windows.Forms.Label
    Friend WithEvents modem1 As System.Windows.Forms.TextBox
    Friend WithEvents Rx1L As System.Windows.Forms.Label
    Friend WithEvents ToneL As System.Windows.Forms.Label
    Friend WithEvents Rx0L As System.Windows.Forms.Label
    Friend WithEvents ModemL As System.Windows.Forms.Label
    Friend WithEvents RFModulesL As System.Windows.Forms.Label
    Friend WithEvents Rx1Audio As System.Windows.Forms.TextBox
    Friend WithEvents modem2 As System.Windows.Forms.TextBox
    Friend WithEvents Rx0Audio As System.Windows.Forms.TextBox
    Friend WithEvents FMTx As System.Windows.Forms.TextBox
    Friend WithEvents LinearTx As System.Windows.Forms.TextBox
    Friend WithEvents SHFL As System.Windows.Forms.Label
    Friend WithEvents BeaconL As System.Windows.Forms.Label
    Friend WithEvents FMTxL As System.Windows.Forms.Label
    Friend WithEvents LinearTxL As System.Windows.Forms.Label
    Friend WithEvents SHFRx As System.Windows.Forms.TextBox
    Friend WithEvents Beacon As System.Windows.Forms.TextBox
    Friend WithEvents PacketL As System.Windows.Forms.Label
    Friend WithEvents Morse As System.Windows.Forms.TextBox
    Friend WithEvents MorseL As System.Windows.Forms.Label
    Friend WithEvents VerySlowL As System.Windows.Forms.Label
    Friend WithEvents OFFL As System.Windows.Forms.Label
    Friend WithEvents TelModesL As System.Windows.Forms.Label
    Friend WithEvents packetGen As System.Windows.Forms.TextBox
    Friend WithEvents Fast As System.Windows.Forms.TextBox
    Friend WithEvents SlowT As System.Windows.Forms.TextBox
    Friend WithEvents VSLow As System.Windows.Forms.TextBox
    Friend WithEvents TLMOff As System.Windows.Forms.TextBox
    Friend WithEvents FastL As System.Windows.Forms.Label
    Friend WithEvents SlowL As System.Windows.Forms.Label
    Friend WithEvents Input As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FrameStep As System.Windows.Forms.Button
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFD1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents SaveFD2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label

End Class
