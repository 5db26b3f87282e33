''' <summary>
''' The brushes the grid formats paint their rows and category texts with, made once and shared.
''' </summary>
Friend Module GridBrushes
	''' <summary>
	''' The light grey of alternate rows, the same colour GridView1_RowStyle uses in frmMain.
	''' </summary>
	Friend ReadOnly StripeBrush As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(248, 248, 248))
	''' <summary>
	''' The background and text colours of a selected row.
	''' </summary>
	Friend ReadOnly SelectedBackBrush As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(121, 226, 255))
	Friend ReadOnly SelectedForeBrush As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(201, 5, 5))
	''' <summary>
	''' These four colours match TypeColor's for 云交易, 云协作, 云人才 and 云曝光, in that order.
	''' </summary>
	Friend ReadOnly TradeBrush As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(153, 153, 0))
	Friend ReadOnly CooperateBrush As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(102, 115, 72))
	Friend ReadOnly TalentBrush As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(68, 161, 67))
	Friend ReadOnly ExposureBrush As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(63, 3, 89))
	''' <summary>
	''' The same colour as TypeColor's 云资讯. These brushes are shared module-wide, so callers must
	''' not dispose them.
	''' </summary>
	Friend ReadOnly SkyBlueBrush As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(102, 175, 236))
End Module
