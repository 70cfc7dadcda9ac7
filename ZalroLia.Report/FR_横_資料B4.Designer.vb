<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FR_横_資料B4
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FR_横_資料B4))
        Me.Q_デ_タ管理_印刷デ_タBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet_印刷用 = New ZalroLia.DataSet_印刷用()
        Me.Zoom_ComboBox = New System.Windows.Forms.ComboBox()
        Me.B_説明 = New System.Windows.Forms.Button()
        Me.B_閉じる = New System.Windows.Forms.Button()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Q_データ管理_印刷データTableAdapter = New ZalroLia.DataSet_印刷用TableAdapters.Q_データ管理_印刷データTableAdapter()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        CType(Me.Q_デ_タ管理_印刷デ_タBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet_印刷用, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Q_デ_タ管理_印刷デ_タBindingSource
        '
        Me.Q_デ_タ管理_印刷デ_タBindingSource.DataMember = "Q_データ管理_印刷データ"
        Me.Q_デ_タ管理_印刷デ_タBindingSource.DataSource = Me.DataSet_印刷用
        '
        'DataSet_印刷用
        '
        Me.DataSet_印刷用.DataSetName = "DataSet_印刷用"
        Me.DataSet_印刷用.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Zoom_ComboBox
        '
        Me.Zoom_ComboBox.FormattingEnabled = True
        Me.Zoom_ComboBox.Items.AddRange(New Object() {"幅に合わせる", "ページ全体", "200%", "100%", "75%", "50%", "25%"})
        Me.Zoom_ComboBox.Location = New System.Drawing.Point(3, 8)
        Me.Zoom_ComboBox.Name = "Zoom_ComboBox"
        Me.Zoom_ComboBox.Size = New System.Drawing.Size(101, 20)
        Me.Zoom_ComboBox.TabIndex = 190
        '
        'B_説明
        '
        Me.B_説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_説明.ForeColor = System.Drawing.Color.Olive
        Me.B_説明.Location = New System.Drawing.Point(829, 4)
        Me.B_説明.Name = "B_説明"
        Me.B_説明.Size = New System.Drawing.Size(65, 27)
        Me.B_説明.TabIndex = 189
        Me.B_説明.TabStop = False
        Me.B_説明.Text = "説明"
        Me.B_説明.UseVisualStyleBackColor = True
        '
        'B_閉じる
        '
        Me.B_閉じる.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.B_閉じる.ForeColor = System.Drawing.Color.Black
        Me.B_閉じる.Location = New System.Drawing.Point(750, 4)
        Me.B_閉じる.Name = "B_閉じる"
        Me.B_閉じる.Size = New System.Drawing.Size(73, 27)
        Me.B_閉じる.TabIndex = 188
        Me.B_閉じる.TabStop = False
        Me.B_閉じる.Text = "閉じる"
        Me.B_閉じる.UseVisualStyleBackColor = True
        '
        'ReportViewer1
        '
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.Q_デ_タ管理_印刷デ_タBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZalroLia.R_横_資料B4.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(3, 37)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ShowBackButton = False
        Me.ReportViewer1.ShowContextMenu = False
        Me.ReportViewer1.ShowRefreshButton = False
        Me.ReportViewer1.ShowZoomControl = False
        Me.ReportViewer1.Size = New System.Drawing.Size(891, 656)
        Me.ReportViewer1.TabIndex = 187
        Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.FullPage
        '
        'Q_データ管理_印刷データTableAdapter
        '
        Me.Q_データ管理_印刷データTableAdapter.ClearBeforeFill = True
        '
        'FR_横_資料B4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(900, 696)
        Me.Controls.Add(Me.Zoom_ComboBox)
        Me.Controls.Add(Me.B_説明)
        Me.Controls.Add(Me.B_閉じる)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FR_横_資料B4"
        Me.Text = "横_資料B4"
        CType(Me.Q_デ_タ管理_印刷デ_タBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet_印刷用, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Zoom_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents B_説明 As System.Windows.Forms.Button
    Friend WithEvents B_閉じる As System.Windows.Forms.Button
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Q_デ_タ管理_印刷デ_タBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet_印刷用 As ZalroLia.DataSet_印刷用
    Friend WithEvents Q_データ管理_印刷データTableAdapter As ZalroLia.DataSet_印刷用TableAdapters.Q_データ管理_印刷データTableAdapter
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument

End Class
