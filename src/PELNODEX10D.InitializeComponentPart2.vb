Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

Partial Public Class PELNODEX10D
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        '
        'Tbx_INV_QTY05
        '
        Me.Tbx_INV_QTY05.Location = New System.Drawing.Point(440, 96)
        Me.Tbx_INV_QTY05.Name = "Tbx_INV_QTY05"
        Me.Tbx_INV_QTY05.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_QTY05.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_QTY05.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_QTY05.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_QTY05.Size = New System.Drawing.Size(64, 26)
        Me.Tbx_INV_QTY05.TabIndex = 48
        '
        'Tbx_MATCODE05
        '
        Me.Tbx_MATCODE05.EditValue = ""
        Me.Tbx_MATCODE05.EnterMoveNextControl = True
        Me.Tbx_MATCODE05.Location = New System.Drawing.Point(160, 96)
        Me.Tbx_MATCODE05.Name = "Tbx_MATCODE05"
        Me.Tbx_MATCODE05.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_MATCODE05.Properties.Appearance.Options.UseFont = True
        Me.Tbx_MATCODE05.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_MATCODE05.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_MATCODE05.Size = New System.Drawing.Size(128, 26)
        Me.Tbx_MATCODE05.TabIndex = 46
        '
        'Tbx_NO05
        '
        Me.Tbx_NO05.EditValue = ""
        Me.Tbx_NO05.EnterMoveNextControl = True
        Me.Tbx_NO05.Location = New System.Drawing.Point(296, 96)
        Me.Tbx_NO05.Name = "Tbx_NO05"
        Me.Tbx_NO05.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_NO05.Properties.Appearance.Options.UseFont = True
        Me.Tbx_NO05.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_NO05.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_NO05.Size = New System.Drawing.Size(136, 26)
        Me.Tbx_NO05.TabIndex = 45
        '
        'Tbx_AMT04
        '
        Me.Tbx_AMT04.EditValue = ""
        Me.Tbx_AMT04.EnterMoveNextControl = True
        Me.Tbx_AMT04.Location = New System.Drawing.Point(808, 72)
        Me.Tbx_AMT04.Name = "Tbx_AMT04"
        Me.Tbx_AMT04.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_AMT04.Properties.Appearance.Options.UseFont = True
        Me.Tbx_AMT04.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_AMT04.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_AMT04.Size = New System.Drawing.Size(112, 26)
        Me.Tbx_AMT04.TabIndex = 43
        '
        'Tbx_PRC04
        '
        Me.Tbx_PRC04.EditValue = ""
        Me.Tbx_PRC04.EnterMoveNextControl = True
        Me.Tbx_PRC04.Location = New System.Drawing.Point(704, 72)
        Me.Tbx_PRC04.Name = "Tbx_PRC04"
        Me.Tbx_PRC04.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRC04.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRC04.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRC04.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRC04.Properties.Mask.EditMask = "f4"
        Me.Tbx_PRC04.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Tbx_PRC04.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_PRC04.TabIndex = 21
        '
        'Tbx_INV_QTY04
        '
        Me.Tbx_INV_QTY04.EditValue = ""
        Me.Tbx_INV_QTY04.EnterMoveNextControl = True
        Me.Tbx_INV_QTY04.Location = New System.Drawing.Point(440, 72)
        Me.Tbx_INV_QTY04.Name = "Tbx_INV_QTY04"
        Me.Tbx_INV_QTY04.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_QTY04.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_QTY04.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_QTY04.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_QTY04.Size = New System.Drawing.Size(64, 26)
        Me.Tbx_INV_QTY04.TabIndex = 40
        '
        'Tbx_INV_WT04
        '
        Me.Tbx_INV_WT04.EditValue = ""
        Me.Tbx_INV_WT04.EnterMoveNextControl = True
        Me.Tbx_INV_WT04.Location = New System.Drawing.Point(512, 72)
        Me.Tbx_INV_WT04.Name = "Tbx_INV_WT04"
        Me.Tbx_INV_WT04.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_WT04.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_WT04.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_WT04.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_WT04.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_INV_WT04.TabIndex = 41
        '
        'Tbx_PACK04
        '
        Me.Tbx_PACK04.EditValue = ""
        Me.Tbx_PACK04.EnterMoveNextControl = True
        Me.Tbx_PACK04.Location = New System.Drawing.Point(8, 72)
        Me.Tbx_PACK04.Name = "Tbx_PACK04"
        Me.Tbx_PACK04.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PACK04.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PACK04.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PACK04.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PACK04.Size = New System.Drawing.Size(144, 26)
        Me.Tbx_PACK04.TabIndex = 36
        '
        'Tbx_AMT03
        '
        Me.Tbx_AMT03.EditValue = ""
        Me.Tbx_AMT03.EnterMoveNextControl = True
        Me.Tbx_AMT03.Location = New System.Drawing.Point(808, 48)
        Me.Tbx_AMT03.Name = "Tbx_AMT03"
        Me.Tbx_AMT03.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_AMT03.Properties.Appearance.Options.UseFont = True
        Me.Tbx_AMT03.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_AMT03.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_AMT03.Size = New System.Drawing.Size(112, 26)
        Me.Tbx_AMT03.TabIndex = 35
        '
        'Tbx_PRC03
        '
        Me.Tbx_PRC03.EditValue = ""
        Me.Tbx_PRC03.EnterMoveNextControl = True
        Me.Tbx_PRC03.Location = New System.Drawing.Point(704, 48)
        Me.Tbx_PRC03.Name = "Tbx_PRC03"
        Me.Tbx_PRC03.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRC03.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRC03.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRC03.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRC03.Properties.Mask.EditMask = "f4"
        Me.Tbx_PRC03.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Tbx_PRC03.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_PRC03.TabIndex = 19
        '
        'Tbx_INV_WT03
        '
        Me.Tbx_INV_WT03.EditValue = ""
        Me.Tbx_INV_WT03.EnterMoveNextControl = True
        Me.Tbx_INV_WT03.Location = New System.Drawing.Point(512, 48)
        Me.Tbx_INV_WT03.Name = "Tbx_INV_WT03"
        Me.Tbx_INV_WT03.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_WT03.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_WT03.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_WT03.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_WT03.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_INV_WT03.TabIndex = 33
        '
        'Tbx_INV_QTY03
        '
        Me.Tbx_INV_QTY03.EditValue = ""
        Me.Tbx_INV_QTY03.EnterMoveNextControl = True
        Me.Tbx_INV_QTY03.Location = New System.Drawing.Point(440, 48)
        Me.Tbx_INV_QTY03.Name = "Tbx_INV_QTY03"
        Me.Tbx_INV_QTY03.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_QTY03.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_QTY03.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_QTY03.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_QTY03.Size = New System.Drawing.Size(64, 26)
        Me.Tbx_INV_QTY03.TabIndex = 32
        '
        'Tbx_MATCODE03
        '
        Me.Tbx_MATCODE03.EditValue = ""
        Me.Tbx_MATCODE03.EnterMoveNextControl = True
        Me.Tbx_MATCODE03.Location = New System.Drawing.Point(160, 48)
        Me.Tbx_MATCODE03.Name = "Tbx_MATCODE03"
        Me.Tbx_MATCODE03.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_MATCODE03.Properties.Appearance.Options.UseFont = True
        Me.Tbx_MATCODE03.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_MATCODE03.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_MATCODE03.Size = New System.Drawing.Size(128, 26)
        Me.Tbx_MATCODE03.TabIndex = 30
        '
        'Tbx_NO03
        '
        Me.Tbx_NO03.EditValue = ""
        Me.Tbx_NO03.EnterMoveNextControl = True
        Me.Tbx_NO03.Location = New System.Drawing.Point(296, 48)
        Me.Tbx_NO03.Name = "Tbx_NO03"
        Me.Tbx_NO03.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_NO03.Properties.Appearance.Options.UseFont = True
        Me.Tbx_NO03.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_NO03.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_NO03.Size = New System.Drawing.Size(136, 26)
        Me.Tbx_NO03.TabIndex = 29
        '
        'Tbx_PACK03
        '
        Me.Tbx_PACK03.EditValue = ""
        Me.Tbx_PACK03.EnterMoveNextControl = True
        Me.Tbx_PACK03.Location = New System.Drawing.Point(8, 48)
        Me.Tbx_PACK03.Name = "Tbx_PACK03"
        Me.Tbx_PACK03.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PACK03.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PACK03.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PACK03.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PACK03.Size = New System.Drawing.Size(144, 26)
        Me.Tbx_PACK03.TabIndex = 28
        '
        'Tbx_AMT02
        '
        Me.Tbx_AMT02.EditValue = ""
        Me.Tbx_AMT02.EnterMoveNextControl = True
        Me.Tbx_AMT02.Location = New System.Drawing.Point(808, 24)
        Me.Tbx_AMT02.Name = "Tbx_AMT02"
        Me.Tbx_AMT02.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_AMT02.Properties.Appearance.Options.UseFont = True
        Me.Tbx_AMT02.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_AMT02.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_AMT02.Size = New System.Drawing.Size(112, 26)
        Me.Tbx_AMT02.TabIndex = 27
        '
        'Tbx_PRC02
        '
        Me.Tbx_PRC02.EditValue = ""
        Me.Tbx_PRC02.EnterMoveNextControl = True
        Me.Tbx_PRC02.Location = New System.Drawing.Point(704, 24)
        Me.Tbx_PRC02.Name = "Tbx_PRC02"
        Me.Tbx_PRC02.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRC02.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRC02.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRC02.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRC02.Properties.Mask.EditMask = "f4"
        Me.Tbx_PRC02.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Tbx_PRC02.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_PRC02.TabIndex = 17
        '
        'Tbx_INV_WT02
        '
        Me.Tbx_INV_WT02.EditValue = ""
        Me.Tbx_INV_WT02.EnterMoveNextControl = True
        Me.Tbx_INV_WT02.Location = New System.Drawing.Point(512, 24)
        Me.Tbx_INV_WT02.Name = "Tbx_INV_WT02"
        Me.Tbx_INV_WT02.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_WT02.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_WT02.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_WT02.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_WT02.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_INV_WT02.TabIndex = 25
        '
        'Tbx_INV_QTY02
        '
        Me.Tbx_INV_QTY02.EditValue = ""
        Me.Tbx_INV_QTY02.EnterMoveNextControl = True
        Me.Tbx_INV_QTY02.Location = New System.Drawing.Point(440, 24)
        Me.Tbx_INV_QTY02.Name = "Tbx_INV_QTY02"
        Me.Tbx_INV_QTY02.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_QTY02.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_QTY02.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_QTY02.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_QTY02.Size = New System.Drawing.Size(64, 26)
        Me.Tbx_INV_QTY02.TabIndex = 24
        '
        'Tbx_MATCODE02
        '
        Me.Tbx_MATCODE02.EditValue = ""
        Me.Tbx_MATCODE02.EnterMoveNextControl = True
        Me.Tbx_MATCODE02.Location = New System.Drawing.Point(160, 24)
        Me.Tbx_MATCODE02.Name = "Tbx_MATCODE02"
        Me.Tbx_MATCODE02.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_MATCODE02.Properties.Appearance.Options.UseFont = True
        Me.Tbx_MATCODE02.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_MATCODE02.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_MATCODE02.Size = New System.Drawing.Size(128, 26)
        Me.Tbx_MATCODE02.TabIndex = 22
        '
        'Tbx_NO02
        '
        Me.Tbx_NO02.EditValue = ""
        Me.Tbx_NO02.EnterMoveNextControl = True
        Me.Tbx_NO02.Location = New System.Drawing.Point(296, 24)
        Me.Tbx_NO02.Name = "Tbx_NO02"
        Me.Tbx_NO02.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_NO02.Properties.Appearance.Options.UseFont = True
        Me.Tbx_NO02.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_NO02.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_NO02.Size = New System.Drawing.Size(136, 26)
        Me.Tbx_NO02.TabIndex = 21
        '
        'Tbx_PACK02
        '
        Me.Tbx_PACK02.EditValue = ""
        Me.Tbx_PACK02.EnterMoveNextControl = True
        Me.Tbx_PACK02.Location = New System.Drawing.Point(8, 24)
        Me.Tbx_PACK02.Name = "Tbx_PACK02"
        Me.Tbx_PACK02.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PACK02.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PACK02.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PACK02.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PACK02.Size = New System.Drawing.Size(144, 26)
        Me.Tbx_PACK02.TabIndex = 20
        '
        'Tbx_AMT01
        '
        Me.Tbx_AMT01.EditValue = ""
        Me.Tbx_AMT01.EnterMoveNextControl = True
        Me.Tbx_AMT01.Location = New System.Drawing.Point(808, 0)
        Me.Tbx_AMT01.Name = "Tbx_AMT01"
        Me.Tbx_AMT01.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_AMT01.Properties.Appearance.Options.UseFont = True
        Me.Tbx_AMT01.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_AMT01.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_AMT01.Size = New System.Drawing.Size(112, 26)
        Me.Tbx_AMT01.TabIndex = 19
        '
        'Tbx_PRC01
        '
        Me.Tbx_PRC01.EditValue = ""
        Me.Tbx_PRC01.EnterMoveNextControl = True
        Me.Tbx_PRC01.Location = New System.Drawing.Point(704, 0)
        Me.Tbx_PRC01.Name = "Tbx_PRC01"
        Me.Tbx_PRC01.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRC01.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRC01.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRC01.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRC01.Properties.Mask.EditMask = "f4"
        Me.Tbx_PRC01.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Tbx_PRC01.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_PRC01.TabIndex = 15
        '
        'Tbx_INV_WT01
        '
        Me.Tbx_INV_WT01.EditValue = ""
        Me.Tbx_INV_WT01.EnterMoveNextControl = True
        Me.Tbx_INV_WT01.Location = New System.Drawing.Point(512, 0)
        Me.Tbx_INV_WT01.Name = "Tbx_INV_WT01"
        Me.Tbx_INV_WT01.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_WT01.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_WT01.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_WT01.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_WT01.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_INV_WT01.TabIndex = 17
        '
        'Tbx_INV_QTY01
        '
        Me.Tbx_INV_QTY01.EditValue = ""
        Me.Tbx_INV_QTY01.EnterMoveNextControl = True
        Me.Tbx_INV_QTY01.Location = New System.Drawing.Point(440, 0)
        Me.Tbx_INV_QTY01.Name = "Tbx_INV_QTY01"
        Me.Tbx_INV_QTY01.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_QTY01.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_QTY01.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_QTY01.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_QTY01.Size = New System.Drawing.Size(64, 26)
        Me.Tbx_INV_QTY01.TabIndex = 16
        '
        'Tbx_MATCODE01
        '
        Me.Tbx_MATCODE01.EditValue = ""
        Me.Tbx_MATCODE01.EnterMoveNextControl = True
        Me.Tbx_MATCODE01.Location = New System.Drawing.Point(160, 0)
        Me.Tbx_MATCODE01.Name = "Tbx_MATCODE01"
        Me.Tbx_MATCODE01.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_MATCODE01.Properties.Appearance.Options.UseFont = True
        Me.Tbx_MATCODE01.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_MATCODE01.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_MATCODE01.Size = New System.Drawing.Size(128, 26)
        Me.Tbx_MATCODE01.TabIndex = 14
        '
        'Tbx_NO01
        '
        Me.Tbx_NO01.EditValue = ""
        Me.Tbx_NO01.EnterMoveNextControl = True
        Me.Tbx_NO01.Location = New System.Drawing.Point(296, 0)
        Me.Tbx_NO01.Name = "Tbx_NO01"
        Me.Tbx_NO01.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_NO01.Properties.Appearance.Options.UseFont = True
        Me.Tbx_NO01.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_NO01.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_NO01.Size = New System.Drawing.Size(136, 26)
        Me.Tbx_NO01.TabIndex = 13
        '
        'Tbx_PACK01
        '
        Me.Tbx_PACK01.EditValue = ""
        Me.Tbx_PACK01.EnterMoveNextControl = True
        Me.Tbx_PACK01.Location = New System.Drawing.Point(8, 0)
        Me.Tbx_PACK01.Name = "Tbx_PACK01"
        Me.Tbx_PACK01.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PACK01.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PACK01.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PACK01.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PACK01.Size = New System.Drawing.Size(144, 26)
        Me.Tbx_PACK01.TabIndex = 12
        '
        'Tbx_NO04
        '
        Me.Tbx_NO04.EditValue = ""
        Me.Tbx_NO04.EnterMoveNextControl = True
        Me.Tbx_NO04.Location = New System.Drawing.Point(296, 72)
        Me.Tbx_NO04.Name = "Tbx_NO04"
        Me.Tbx_NO04.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_NO04.Properties.Appearance.Options.UseFont = True
        Me.Tbx_NO04.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_NO04.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_NO04.Size = New System.Drawing.Size(136, 26)
        Me.Tbx_NO04.TabIndex = 37
        '
        'Tbx_PACK05
        '
        Me.Tbx_PACK05.EditValue = ""
        Me.Tbx_PACK05.EnterMoveNextControl = True
        Me.Tbx_PACK05.Location = New System.Drawing.Point(8, 96)
        Me.Tbx_PACK05.Name = "Tbx_PACK05"
        Me.Tbx_PACK05.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PACK05.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PACK05.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PACK05.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PACK05.Size = New System.Drawing.Size(144, 26)
        Me.Tbx_PACK05.TabIndex = 44
        '
        'Tbx_PRCUNIT03
        '
        Me.Tbx_PRCUNIT03.EditValue = "PCS"
        Me.Tbx_PRCUNIT03.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT03.Location = New System.Drawing.Point(616, 48)
        Me.Tbx_PRCUNIT03.Name = "Tbx_PRCUNIT03"
        Me.Tbx_PRCUNIT03.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbx_PRCUNIT03.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Tbx_PRCUNIT03.Properties.Items.AddRange(New Object() {"PCS", "KGS", "LOT"})
        Me.Tbx_PRCUNIT03.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.Tbx_PRCUNIT03.Size = New System.Drawing.Size(80, 22)
        Me.Tbx_PRCUNIT03.TabIndex = 18
        '
        'Tbx_PRCUNIT04
        '
        Me.Tbx_PRCUNIT04.EditValue = "PCS"
        Me.Tbx_PRCUNIT04.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT04.Location = New System.Drawing.Point(616, 72)
        Me.Tbx_PRCUNIT04.Name = "Tbx_PRCUNIT04"
        Me.Tbx_PRCUNIT04.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbx_PRCUNIT04.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Tbx_PRCUNIT04.Properties.Items.AddRange(New Object() {"PCS", "KGS", "LOT"})
        Me.Tbx_PRCUNIT04.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.Tbx_PRCUNIT04.Size = New System.Drawing.Size(80, 22)
        Me.Tbx_PRCUNIT04.TabIndex = 20
        '
        'Tbx_PRCUNIT05
        '
        Me.Tbx_PRCUNIT05.EditValue = "PCS"
        Me.Tbx_PRCUNIT05.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT05.Location = New System.Drawing.Point(616, 96)
        Me.Tbx_PRCUNIT05.Name = "Tbx_PRCUNIT05"
        Me.Tbx_PRCUNIT05.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbx_PRCUNIT05.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Tbx_PRCUNIT05.Properties.Items.AddRange(New Object() {"PCS", "KGS", "LOT"})
        Me.Tbx_PRCUNIT05.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.Tbx_PRCUNIT05.Size = New System.Drawing.Size(80, 22)
        Me.Tbx_PRCUNIT05.TabIndex = 22
        '
        'Tbx_PRCUNIT06
        '
        Me.Tbx_PRCUNIT06.EditValue = "PCS"
        Me.Tbx_PRCUNIT06.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT06.Location = New System.Drawing.Point(616, 120)
        Me.Tbx_PRCUNIT06.Name = "Tbx_PRCUNIT06"
        Me.Tbx_PRCUNIT06.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbx_PRCUNIT06.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Tbx_PRCUNIT06.Properties.Items.AddRange(New Object() {"PCS", "KGS", "LOT"})
        Me.Tbx_PRCUNIT06.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.Tbx_PRCUNIT06.Size = New System.Drawing.Size(80, 22)
        Me.Tbx_PRCUNIT06.TabIndex = 24
        '
        'Tbx_PRCUNIT07
        '
        Me.Tbx_PRCUNIT07.EditValue = "PCS"
        Me.Tbx_PRCUNIT07.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT07.Location = New System.Drawing.Point(616, 144)
        Me.Tbx_PRCUNIT07.Name = "Tbx_PRCUNIT07"
        Me.Tbx_PRCUNIT07.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbx_PRCUNIT07.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Tbx_PRCUNIT07.Properties.Items.AddRange(New Object() {"PCS", "KGS", "LOT"})
        Me.Tbx_PRCUNIT07.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.Tbx_PRCUNIT07.Size = New System.Drawing.Size(80, 22)
        Me.Tbx_PRCUNIT07.TabIndex = 26
        '
        'Tbx_PRCUNIT08
        '
        Me.Tbx_PRCUNIT08.EditValue = "PCS"
        Me.Tbx_PRCUNIT08.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT08.Location = New System.Drawing.Point(616, 168)
        Me.Tbx_PRCUNIT08.Name = "Tbx_PRCUNIT08"
        Me.Tbx_PRCUNIT08.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbx_PRCUNIT08.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Tbx_PRCUNIT08.Properties.Items.AddRange(New Object() {"PCS", "KGS", "LOT"})
        Me.Tbx_PRCUNIT08.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.Tbx_PRCUNIT08.Size = New System.Drawing.Size(80, 22)
        Me.Tbx_PRCUNIT08.TabIndex = 28
        '
        'Tbx_PRCUNIT12
        '
        Me.Tbx_PRCUNIT12.EditValue = "PCS"
        Me.Tbx_PRCUNIT12.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT12.Location = New System.Drawing.Point(616, 264)
        Me.Tbx_PRCUNIT12.Name = "Tbx_PRCUNIT12"
        Me.Tbx_PRCUNIT12.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbx_PRCUNIT12.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Tbx_PRCUNIT12.Properties.Items.AddRange(New Object() {"PCS", "KGS", "LOT"})
        Me.Tbx_PRCUNIT12.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.Tbx_PRCUNIT12.Size = New System.Drawing.Size(80, 22)
        Me.Tbx_PRCUNIT12.TabIndex = 36
        '
        'Tbx_PRCUNIT11
        '
        Me.Tbx_PRCUNIT11.EditValue = "PCS"
        Me.Tbx_PRCUNIT11.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT11.Location = New System.Drawing.Point(616, 240)
        Me.Tbx_PRCUNIT11.Name = "Tbx_PRCUNIT11"
        Me.Tbx_PRCUNIT11.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbx_PRCUNIT11.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Tbx_PRCUNIT11.Properties.Items.AddRange(New Object() {"PCS", "KGS", "LOT"})
        Me.Tbx_PRCUNIT11.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.Tbx_PRCUNIT11.Size = New System.Drawing.Size(80, 22)
        Me.Tbx_PRCUNIT11.TabIndex = 34
        '
        'Tbx_PRCUNIT10
        '
        Me.Tbx_PRCUNIT10.EditValue = "PCS"
        Me.Tbx_PRCUNIT10.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT10.Location = New System.Drawing.Point(616, 216)
        Me.Tbx_PRCUNIT10.Name = "Tbx_PRCUNIT10"
        Me.Tbx_PRCUNIT10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbx_PRCUNIT10.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Tbx_PRCUNIT10.Properties.Items.AddRange(New Object() {"PCS", "KGS", "LOT"})
        Me.Tbx_PRCUNIT10.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.Tbx_PRCUNIT10.Size = New System.Drawing.Size(80, 22)
        Me.Tbx_PRCUNIT10.TabIndex = 32
        '
        'Tbx_PRCUNIT09
        '
        Me.Tbx_PRCUNIT09.EditValue = "PCS"
        Me.Tbx_PRCUNIT09.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT09.Location = New System.Drawing.Point(616, 192)
        Me.Tbx_PRCUNIT09.Name = "Tbx_PRCUNIT09"
        Me.Tbx_PRCUNIT09.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbx_PRCUNIT09.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Tbx_PRCUNIT09.Properties.Items.AddRange(New Object() {"PCS", "KGS", "LOT"})
        Me.Tbx_PRCUNIT09.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.Tbx_PRCUNIT09.Size = New System.Drawing.Size(80, 22)
        Me.Tbx_PRCUNIT09.TabIndex = 30
        '
        'Tbx_PRCUNIT02
        '
        Me.Tbx_PRCUNIT02.EditValue = "PCS"
        Me.Tbx_PRCUNIT02.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT02.Location = New System.Drawing.Point(616, 24)
        Me.Tbx_PRCUNIT02.Name = "Tbx_PRCUNIT02"
        Me.Tbx_PRCUNIT02.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbx_PRCUNIT02.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Tbx_PRCUNIT02.Properties.Items.AddRange(New Object() {"PCS", "KGS", "LOT"})
        Me.Tbx_PRCUNIT02.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.Tbx_PRCUNIT02.Size = New System.Drawing.Size(80, 22)
        Me.Tbx_PRCUNIT02.TabIndex = 16
        '
        'Tbx_PRCUNIT01
        '
        Me.Tbx_PRCUNIT01.EditValue = "PCS"
        Me.Tbx_PRCUNIT01.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT01.Location = New System.Drawing.Point(616, 0)
        Me.Tbx_PRCUNIT01.Name = "Tbx_PRCUNIT01"
        Me.Tbx_PRCUNIT01.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbx_PRCUNIT01.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    End Sub

#End Region
End Class
