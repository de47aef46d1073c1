Partial Class FrmGrafico
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGrafico))
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(370, 750)
        '
        'ToolStripMenuItemEdo1
        '
        Me.ToolStripMenuItemEdo1.Image = CType(resources.GetObject("ToolStripMenuItemEdo1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemEdo1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemEdo1.Name = "ToolStripMenuItemEdo1"
        Me.ToolStripMenuItemEdo1.Size = New System.Drawing.Size(369, 94)
        Me.ToolStripMenuItemEdo1.Text = "Eq. diff. primo ordine"
        '
        'ToolStripMenuItemEdo2
        '
        Me.ToolStripMenuItemEdo2.Image = CType(resources.GetObject("ToolStripMenuItemEdo2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemEdo2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemEdo2.Name = "ToolStripMenuItemEdo2"
        Me.ToolStripMenuItemEdo2.Size = New System.Drawing.Size(369, 94)
        Me.ToolStripMenuItemEdo2.Text = "Eq. diff. secondo ordine"
        '
        'ToolStripMenuItemEdo8
        '
        Me.ToolStripMenuItemEdo8.Image = CType(resources.GetObject("ToolStripMenuItemEdo8.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemEdo8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemEdo8.Name = "ToolStripMenuItemEdo8"
        Me.ToolStripMenuItemEdo8.Size = New System.Drawing.Size(369, 94)
        Me.ToolStripMenuItemEdo8.Text = "Bacino attrazione punto di equilibrio "
        '
        'ToolStripSeparator50
        '
        Me.ToolStripSeparator50.Name = "ToolStripSeparator50"
        Me.ToolStripSeparator50.Size = New System.Drawing.Size(366, 6)
        '
        'ToolStripMenuItemEdo7
        '
        Me.ToolStripMenuItemEdo7.Image = CType(resources.GetObject("ToolStripMenuItemEdo7.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemEdo7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemEdo7.Name = "ToolStripMenuItemEdo7"
        Me.ToolStripMenuItemEdo7.Size = New System.Drawing.Size(369, 94)
        Me.ToolStripMenuItemEdo7.Text = "Funzione integrale"
        '
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        Me.ToolStripSeparator47.Size = New System.Drawing.Size(366, 6)
        '
        'ToolStripMenuItemEdo5
        '
        Me.ToolStripMenuItemEdo5.Image = CType(resources.GetObject("ToolStripMenuItemEdo5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemEdo5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemEdo5.Name = "ToolStripMenuItemEdo5"
        Me.ToolStripMenuItemEdo5.Size = New System.Drawing.Size(369, 94)
        Me.ToolStripMenuItemEdo5.Text = "Autovettori, autovalori, autospazi "
        '
        'ToolStripMenuItemEdo6
        '
        Me.ToolStripMenuItemEdo6.Image = CType(resources.GetObject("ToolStripMenuItemEdo6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemEdo6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemEdo6.Name = "ToolStripMenuItemEdo6"
        Me.ToolStripMenuItemEdo6.Size = New System.Drawing.Size(369, 94)
        Me.ToolStripMenuItemEdo6.Text = "Matrice jacobiana"
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemVet1, Me.ToolStripMenuItemVet3, Me.ToolStripMenuItemVet4, Me.ToolStripSeparator46, Me.ToolStripMenuItemVet2, Me.ToolStripMenuItemVet5, Me.ToolStripSeparator41, Me.ModuloToolStripMenuItem, Me.ToolStripMenuItemAng})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(407, 646)
        '
        'ToolStripMenuItemVet1
        '
        Me.ToolStripMenuItemVet1.Image = CType(resources.GetObject("ToolStripMenuItemVet1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemVet1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemVet1.Name = "ToolStripMenuItemVet1"
        Me.ToolStripMenuItemVet1.Size = New System.Drawing.Size(406, 90)
        Me.ToolStripMenuItemVet1.Text = "Vettore"
        '
        'ToolStripMenuItemVet3
        '
        Me.ToolStripMenuItemVet3.Image = CType(resources.GetObject("ToolStripMenuItemVet3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemVet3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemVet3.Name = "ToolStripMenuItemVet3"
        Me.ToolStripMenuItemVet3.Size = New System.Drawing.Size(406, 90)
        Me.ToolStripMenuItemVet3.Text = "Vettore p proiezione di u su v"
        '
        'ToolStripMenuItemVet4
        '
        Me.ToolStripMenuItemVet4.Image = CType(resources.GetObject("ToolStripMenuItemVet4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemVet4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemVet4.Name = "ToolStripMenuItemVet4"
        Me.ToolStripMenuItemVet4.Size = New System.Drawing.Size(406, 90)
        Me.ToolStripMenuItemVet4.Text = "Vettore q proiezione di u su retta ortogonale a v"
        '
        'ToolStripSeparator46
        '
        Me.ToolStripSeparator46.Name = "ToolStripSeparator46"
        Me.ToolStripSeparator46.Size = New System.Drawing.Size(403, 6)
        '
        'ToolStripMenuItemVet2
        '
        Me.ToolStripMenuItemVet2.Image = CType(resources.GetObject("ToolStripMenuItemVet2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemVet2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemVet2.Name = "ToolStripMenuItemVet2"
        Me.ToolStripMenuItemVet2.Size = New System.Drawing.Size(406, 90)
        Me.ToolStripMenuItemVet2.Text = "Campo vettoriale - Campo di direzioni"
        '
        'ToolStripMenuItemVet5
        '
        Me.ToolStripMenuItemVet5.Image = CType(resources.GetObject("ToolStripMenuItemVet5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemVet5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemVet5.Name = "ToolStripMenuItemVet5"
        Me.ToolStripMenuItemVet5.Size = New System.Drawing.Size(406, 90)
        Me.ToolStripMenuItemVet5.Text = "Campo vettoriale lungo una curva"
        '
        'ToolStripSeparator41
        '
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        Me.ToolStripSeparator41.Size = New System.Drawing.Size(403, 6)
        '
        'ModuloToolStripMenuItem
        '
        Me.ModuloToolStripMenuItem.Image = CType(resources.GetObject("ModuloToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ModuloToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ModuloToolStripMenuItem.Name = "ModuloToolStripMenuItem"
        Me.ModuloToolStripMenuItem.Size = New System.Drawing.Size(406, 90)
        Me.ModuloToolStripMenuItem.Text = "Modulo di un vettore"
        '
        'ToolStripMenuItemAng
        '
        Me.ToolStripMenuItemAng.Image = CType(resources.GetObject("ToolStripMenuItemAng.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemAng.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemAng.Name = "ToolStripMenuItemAng"
        Me.ToolStripMenuItemAng.Size = New System.Drawing.Size(406, 90)
        Me.ToolStripMenuItemAng.Text = "Angolo tra due vettori"
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemMax, Me.ToolStripMenuItemMin})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip4"
        Me.ContextMenuStrip4.Size = New System.Drawing.Size(267, 180)
        '
        'ToolStripMenuItemMax
        '
        Me.ToolStripMenuItemMax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItemMax.Image = CType(resources.GetObject("ToolStripMenuItemMax.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemMax.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemMax.Name = "ToolStripMenuItemMax"
        Me.ToolStripMenuItemMax.Size = New System.Drawing.Size(266, 88)
        Me.ToolStripMenuItemMax.Text = "Massimo relativo"
        '
        'ToolStripMenuItemMin
        '
        Me.ToolStripMenuItemMin.Image = CType(resources.GetObject("ToolStripMenuItemMin.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemMin.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemMin.Name = "ToolStripMenuItemMin"
        Me.ToolStripMenuItemMin.Size = New System.Drawing.Size(266, 88)
        Me.ToolStripMenuItemMin.Text = "Minimo relativo"
        '
        'Puls_Curva_Param
        '
        Me.Puls_Curva_Param.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Puls_Curva_Param.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Puls_Curva_Param.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Puls_Curva_Param.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Puls_Curva_Param.Image = CType(resources.GetObject("Puls_Curva_Param.Image"), System.Drawing.Image)
        Me.Puls_Curva_Param.Location = New System.Drawing.Point(726, 478)
        Me.Puls_Curva_Param.Name = "Puls_Curva_Param"
        Me.Puls_Curva_Param.Size = New System.Drawing.Size(48, 24)
        Me.Puls_Curva_Param.TabIndex = 39
        Me.Puls_Curva_Param.TabStop = False
        Me.Puls_Curva_Param.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip5
        '
        Me.ContextMenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemPunto1, Me.ToolStripMenuItemPunto2, Me.ToolStripMenuItemPunto3, Me.ToolStripSeparator51, Me.ToolStripMenuItemPunto4})
        Me.ContextMenuStrip5.Name = "ContextMenuStrip5"
        Me.ContextMenuStrip5.Size = New System.Drawing.Size(303, 410)
        '
        'ToolStripMenuItemPunto1
        '
        Me.ToolStripMenuItemPunto1.Image = CType(resources.GetObject("ToolStripMenuItemPunto1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemPunto1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemPunto1.Name = "ToolStripMenuItemPunto1"
        Me.ToolStripMenuItemPunto1.Size = New System.Drawing.Size(302, 100)
        Me.ToolStripMenuItemPunto1.Text = "Punto di date coordinate"
        '
        'ToolStripMenuItemPunto2
        '
        Me.ToolStripMenuItemPunto2.Image = CType(resources.GetObject("ToolStripMenuItemPunto2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemPunto2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemPunto2.Name = "ToolStripMenuItemPunto2"
        Me.ToolStripMenuItemPunto2.Size = New System.Drawing.Size(302, 100)
        '
        'ToolStripMenuItemPunto3
        '
        Me.ToolStripMenuItemPunto3.Image = CType(resources.GetObject("ToolStripMenuItemPunto3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemPunto3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemPunto3.Name = "ToolStripMenuItemPunto3"
        Me.ToolStripMenuItemPunto3.Size = New System.Drawing.Size(302, 100)
        '
        'ToolStripSeparator51
        '
        Me.ToolStripSeparator51.Name = "ToolStripSeparator51"
        Me.ToolStripSeparator51.Size = New System.Drawing.Size(299, 6)
        '
        'ToolStripMenuItemPunto4
        '
        Me.ToolStripMenuItemPunto4.Image = CType(resources.GetObject("ToolStripMenuItemPunto4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemPunto4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemPunto4.Name = "ToolStripMenuItemPunto4"
        Me.ToolStripMenuItemPunto4.Size = New System.Drawing.Size(302, 100)
        Me.ToolStripMenuItemPunto4.Text = "Intorno di un punto"
        '
        'ContextMenuStrip6
        '
        Me.ContextMenuStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemIntDoppio1, Me.ToolStripMenuItemIntDoppio2, Me.ToolStripMenuItemIntDoppio3, Me.ToolStripMenuItemIntDoppio4, Me.ToolStripMenuItemIntDoppio5})
        Me.ContextMenuStrip6.Name = "ContextMenuStrip6"
        Me.ContextMenuStrip6.Size = New System.Drawing.Size(178, 505)
        '
        'ToolStripMenuItemIntDoppio1
        '
        Me.ToolStripMenuItemIntDoppio1.AutoSize = False
        Me.ToolStripMenuItemIntDoppio1.Image = CType(resources.GetObject("ToolStripMenuItemIntDoppio1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemIntDoppio1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemIntDoppio1.Name = "ToolStripMenuItemIntDoppio1"
        Me.ToolStripMenuItemIntDoppio1.Size = New System.Drawing.Size(324, 110)
        '
        'ToolStripMenuItemIntDoppio2
        '
        Me.ToolStripMenuItemIntDoppio2.AutoSize = False
        Me.ToolStripMenuItemIntDoppio2.Image = CType(resources.GetObject("ToolStripMenuItemIntDoppio2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemIntDoppio2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemIntDoppio2.Name = "ToolStripMenuItemIntDoppio2"
        Me.ToolStripMenuItemIntDoppio2.Size = New System.Drawing.Size(324, 100)
        '
        'ToolStripMenuItemIntDoppio3
        '
        Me.ToolStripMenuItemIntDoppio3.AutoSize = False
        Me.ToolStripMenuItemIntDoppio3.CheckOnClick = True
        Me.ToolStripMenuItemIntDoppio3.Image = CType(resources.GetObject("ToolStripMenuItemIntDoppio3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemIntDoppio3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemIntDoppio3.Name = "ToolStripMenuItemIntDoppio3"
        Me.ToolStripMenuItemIntDoppio3.Size = New System.Drawing.Size(324, 95)
        '
        'ToolStripMenuItemIntDoppio4
        '
        Me.ToolStripMenuItemIntDoppio4.AutoSize = False
        Me.ToolStripMenuItemIntDoppio4.Image = CType(resources.GetObject("ToolStripMenuItemIntDoppio4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemIntDoppio4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemIntDoppio4.Name = "ToolStripMenuItemIntDoppio4"
        Me.ToolStripMenuItemIntDoppio4.Padding = New System.Windows.Forms.Padding(2, 1, 0, 1)
        Me.ToolStripMenuItemIntDoppio4.Size = New System.Drawing.Size(324, 90)
        '
        'ToolStripMenuItemIntDoppio5
        '
        Me.ToolStripMenuItemIntDoppio5.Image = CType(resources.GetObject("ToolStripMenuItemIntDoppio5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemIntDoppio5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemIntDoppio5.Name = "ToolStripMenuItemIntDoppio5"
        Me.ToolStripMenuItemIntDoppio5.Size = New System.Drawing.Size(177, 106)
        '
        'ContextMenuStrip7
        '
        Me.ContextMenuStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemRetta1, Me.ToolStripMenuItemRetta2, Me.ToolStripMenuItemRetta3, Me.ToolStripMenuItemRetta4, Me.ToolStripMenuItemRetta5, Me.ToolStripSeparator31, Me.ToolStripMenuItemDist})
        Me.ContextMenuStrip7.Name = "ContextMenuStrip7"
        Me.ContextMenuStrip7.Size = New System.Drawing.Size(353, 646)
        '
        'ToolStripMenuItemRetta1
        '
        Me.ToolStripMenuItemRetta1.Image = CType(resources.GetObject("ToolStripMenuItemRetta1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemRetta1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemRetta1.Name = "ToolStripMenuItemRetta1"
        Me.ToolStripMenuItemRetta1.Size = New System.Drawing.Size(352, 106)
        Me.ToolStripMenuItemRetta1.Text = "Retta verticale"
        '
        'ToolStripMenuItemRetta2
        '
        Me.ToolStripMenuItemRetta2.Image = CType(resources.GetObject("ToolStripMenuItemRetta2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemRetta2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemRetta2.Name = "ToolStripMenuItemRetta2"
        Me.ToolStripMenuItemRetta2.Size = New System.Drawing.Size(352, 106)
        Me.ToolStripMenuItemRetta2.Text = "Retta di equazione y=mx+q"
        '
        'ToolStripMenuItemRetta3
        '
        Me.ToolStripMenuItemRetta3.Image = CType(resources.GetObject("ToolStripMenuItemRetta3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemRetta3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemRetta3.Name = "ToolStripMenuItemRetta3"
        Me.ToolStripMenuItemRetta3.Size = New System.Drawing.Size(352, 106)
        Me.ToolStripMenuItemRetta3.Text = "Retta per due punti"
        '
        'ToolStripMenuItemRetta4
        '
        Me.ToolStripMenuItemRetta4.Image = CType(resources.GetObject("ToolStripMenuItemRetta4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemRetta4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemRetta4.Name = "ToolStripMenuItemRetta4"
        Me.ToolStripMenuItemRetta4.Size = New System.Drawing.Size(352, 106)
        Me.ToolStripMenuItemRetta4.Text = "Retta per P di data pendenza m"
        '
        'ToolStripMenuItemRetta5
        '
        Me.ToolStripMenuItemRetta5.AutoSize = False
        Me.ToolStripMenuItemRetta5.Image = CType(resources.GetObject("ToolStripMenuItemRetta5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemRetta5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemRetta5.Name = "ToolStripMenuItemRetta5"
        Me.ToolStripMenuItemRetta5.Size = New System.Drawing.Size(352, 106)
        Me.ToolStripMenuItemRetta5.Text = "Segmento"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(349, 6)
        '
        'ToolStripMenuItemDist
        '
        Me.ToolStripMenuItemDist.Image = CType(resources.GetObject("ToolStripMenuItemDist.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemDist.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemDist.Name = "ToolStripMenuItemDist"
        Me.ToolStripMenuItemDist.Size = New System.Drawing.Size(352, 106)
        '
        'ContextMenuStrip8
        '
        Me.ContextMenuStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemCirc1, Me.ToolStripMenuItemCirc2, Me.ToolStripMenuItemCirc3, Me.ToolStripMenuItemCirc4, Me.ToolStripMenuItemParab1, Me.ToolStripMenuItemParab2, Me.ToolStripMenuItemParab3, Me.ToolStripMenuItemEllisse, Me.ToolStripMenuItemIper1, Me.ToolStripMenuItemIper2, Me.ToolStripMenuItemConica, Me.ToolStripMenuItemLuogo1})
        Me.ContextMenuStrip8.Name = "ContextMenuStrip8"
        Me.ContextMenuStrip8.Size = New System.Drawing.Size(365, 750)
        '
        'ToolStripMenuItemCirc1
        '
        Me.ToolStripMenuItemCirc1.Image = CType(resources.GetObject("ToolStripMenuItemCirc1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemCirc1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemCirc1.Name = "ToolStripMenuItemCirc1"
        Me.ToolStripMenuItemCirc1.Size = New System.Drawing.Size(364, 102)
        '
        'ToolStripMenuItemCirc2
        '
        Me.ToolStripMenuItemCirc2.Image = CType(resources.GetObject("ToolStripMenuItemCirc2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemCirc2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemCirc2.Name = "ToolStripMenuItemCirc2"
        Me.ToolStripMenuItemCirc2.Size = New System.Drawing.Size(364, 102)
        '
        'ToolStripMenuItemCirc3
        '
        Me.ToolStripMenuItemCirc3.Image = CType(resources.GetObject("ToolStripMenuItemCirc3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemCirc3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemCirc3.Name = "ToolStripMenuItemCirc3"
        Me.ToolStripMenuItemCirc3.Size = New System.Drawing.Size(364, 102)
        Me.ToolStripMenuItemCirc3.Text = "Circonferenza per tre punti"
        '
        'ToolStripMenuItemCirc4
        '
        Me.ToolStripMenuItemCirc4.Image = CType(resources.GetObject("ToolStripMenuItemCirc4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemCirc4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemCirc4.Name = "ToolStripMenuItemCirc4"
        Me.ToolStripMenuItemCirc4.Size = New System.Drawing.Size(364, 102)
        Me.ToolStripMenuItemCirc4.Text = "Circonferenza di data equazione"
        '
        'ToolStripMenuItemParab1
        '
        Me.ToolStripMenuItemParab1.Image = CType(resources.GetObject("ToolStripMenuItemParab1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemParab1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemParab1.Name = "ToolStripMenuItemParab1"
        Me.ToolStripMenuItemParab1.Size = New System.Drawing.Size(364, 102)
        '
        'ToolStripMenuItemParab2
        '
        Me.ToolStripMenuItemParab2.Image = CType(resources.GetObject("ToolStripMenuItemParab2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemParab2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemParab2.Name = "ToolStripMenuItemParab2"
        Me.ToolStripMenuItemParab2.Size = New System.Drawing.Size(364, 102)
        '
        'ToolStripMenuItemParab3
        '
        Me.ToolStripMenuItemParab3.Image = CType(resources.GetObject("ToolStripMenuItemParab3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemParab3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemParab3.Name = "ToolStripMenuItemParab3"
        Me.ToolStripMenuItemParab3.Size = New System.Drawing.Size(364, 102)
        Me.ToolStripMenuItemParab3.Text = "Parabola per tre punti"
        '
        'ToolStripMenuItemEllisse
        '
        Me.ToolStripMenuItemEllisse.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Ellisse_1ToolStripMenuItem, Me.Ellisse_2ToolStripMenuItem, Me.Ellisse_3ToolStripMenuItem})
        Me.ToolStripMenuItemEllisse.Image = CType(resources.GetObject("ToolStripMenuItemEllisse.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemEllisse.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemEllisse.Name = "ToolStripMenuItemEllisse"
        Me.ToolStripMenuItemEllisse.Size = New System.Drawing.Size(364, 102)
        Me.ToolStripMenuItemEllisse.Text = "Ellisse  "
        '
        'Ellisse_1ToolStripMenuItem
        '
        Me.Ellisse_1ToolStripMenuItem.Name = "Ellisse_1ToolStripMenuItem"
        Me.Ellisse_1ToolStripMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.Ellisse_1ToolStripMenuItem.Text = "Ellisse di equazione x²/a²+y²/b²=1"
        '
        'Ellisse_2ToolStripMenuItem
        '
        Me.Ellisse_2ToolStripMenuItem.Name = "Ellisse_2ToolStripMenuItem"
        Me.Ellisse_2ToolStripMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.Ellisse_2ToolStripMenuItem.Text = "Ellisse di equazione Ax²+Bxy+Cy²+Dx+Ey+F=0"
        '
        'Ellisse_3ToolStripMenuItem
        '
        Me.Ellisse_3ToolStripMenuItem.Name = "Ellisse_3ToolStripMenuItem"
        Me.Ellisse_3ToolStripMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.Ellisse_3ToolStripMenuItem.Text = "Ellisse dati centro, semiassi e angolo di rotazione"
        '
        'ToolStripMenuItemIper1
        '
        Me.ToolStripMenuItemIper1.Image = CType(resources.GetObject("ToolStripMenuItemIper1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemIper1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemIper1.Name = "ToolStripMenuItemIper1"
        Me.ToolStripMenuItemIper1.Size = New System.Drawing.Size(364, 102)
        Me.ToolStripMenuItemIper1.Text = "Iperbole di equazione x²/a² − y²/b²=1"
        '
        'ToolStripMenuItemIper2
        '
        Me.ToolStripMenuItemIper2.Image = CType(resources.GetObject("ToolStripMenuItemIper2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemIper2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemIper2.Name = "ToolStripMenuItemIper2"
        Me.ToolStripMenuItemIper2.Size = New System.Drawing.Size(364, 102)
        Me.ToolStripMenuItemIper2.Text = "Iperbole di equazione x²/a² – y²/b²=-1"
        '
        'ToolStripMenuItemConica
        '
        Me.ToolStripMenuItemConica.Image = CType(resources.GetObject("ToolStripMenuItemConica.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemConica.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemConica.Name = "ToolStripMenuItemConica"
        Me.ToolStripMenuItemConica.Size = New System.Drawing.Size(364, 102)
        Me.ToolStripMenuItemConica.Text = "Conica per 5 punti"
        '
        'ToolStripMenuItemLuogo1
        '
        Me.ToolStripMenuItemLuogo1.Image = CType(resources.GetObject("ToolStripMenuItemLuogo1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemLuogo1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripMenuItemLuogo1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemLuogo1.Name = "ToolStripMenuItemLuogo1"
        Me.ToolStripMenuItemLuogo1.Size = New System.Drawing.Size(364, 102)
        Me.ToolStripMenuItemLuogo1.Text = "Luogo di punti"
        '
        'ContextMenuStrip9
        '
        Me.ContextMenuStrip9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemPolig1, Me.ToolStripMenuItemPolig2, Me.ToolStripMenuItemPolig3})
        Me.ContextMenuStrip9.Name = "ContextMenuStrip9"
        Me.ContextMenuStrip9.Size = New System.Drawing.Size(215, 298)
        '
        'ToolStripMenuItemPolig1
        '
        Me.ToolStripMenuItemPolig1.Image = CType(resources.GetObject("ToolStripMenuItemPolig1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemPolig1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemPolig1.Name = "ToolStripMenuItemPolig1"
        Me.ToolStripMenuItemPolig1.Size = New System.Drawing.Size(214, 98)
        Me.ToolStripMenuItemPolig1.Text = "Triangolo"
        '
        'ToolStripMenuItemPolig2
        '
        Me.ToolStripMenuItemPolig2.Image = CType(resources.GetObject("ToolStripMenuItemPolig2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemPolig2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemPolig2.Name = "ToolStripMenuItemPolig2"
        Me.ToolStripMenuItemPolig2.Size = New System.Drawing.Size(214, 98)
        Me.ToolStripMenuItemPolig2.Text = "Quadrilatero"
        '
        'ToolStripMenuItemPolig3
        '
        Me.ToolStripMenuItemPolig3.Image = CType(resources.GetObject("ToolStripMenuItemPolig3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemPolig3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemPolig3.Name = "ToolStripMenuItemPolig3"
        Me.ToolStripMenuItemPolig3.Size = New System.Drawing.Size(214, 98)
        '
        'ContextMenuStrip10
        '
        Me.ContextMenuStrip10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemDisper1, Me.ToolStripMenuItemDisper4, Me.ToolStripMenuItemDisper2, Me.ToolStripMenuItemDisper3})
        Me.ContextMenuStrip10.Name = "ContextMenuStrip10"
        Me.ContextMenuStrip10.Size = New System.Drawing.Size(313, 540)
        '
        'ToolStripMenuItemDisper1
        '
        Me.ToolStripMenuItemDisper1.Image = CType(resources.GetObject("ToolStripMenuItemDisper1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemDisper1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemDisper1.Name = "ToolStripMenuItemDisper1"
        Me.ToolStripMenuItemDisper1.Size = New System.Drawing.Size(312, 134)
        Me.ToolStripMenuItemDisper1.Text = "Grafico a dispersione"
        '
        'ToolStripMenuItemDisper4
        '
        Me.ToolStripMenuItemDisper4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemInterpolaPunti, Me.ToolStripMenuItemInterpolaFunzione})
        Me.ToolStripMenuItemDisper4.Image = CType(resources.GetObject("ToolStripMenuItemDisper4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemDisper4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemDisper4.Name = "ToolStripMenuItemDisper4"
        Me.ToolStripMenuItemDisper4.Size = New System.Drawing.Size(312, 134)
        Me.ToolStripMenuItemDisper4.Text = "Polinomio interpolante"
        '
        'ToolStripMenuItemInterpolaPunti
        '
        Me.ToolStripMenuItemInterpolaPunti.Name = "ToolStripMenuItemInterpolaPunti"
        Me.ToolStripMenuItemInterpolaPunti.Size = New System.Drawing.Size(268, 22)
        Me.ToolStripMenuItemInterpolaPunti.Text = "Polinomio interpolante punti"
        '
        'ToolStripMenuItemInterpolaFunzione
        '
        Me.ToolStripMenuItemInterpolaFunzione.Name = "ToolStripMenuItemInterpolaFunzione"
        Me.ToolStripMenuItemInterpolaFunzione.Size = New System.Drawing.Size(268, 22)
        Me.ToolStripMenuItemInterpolaFunzione.Text = "Polinomio interpolante una funzione"
        '
        'ToolStripMenuItemDisper2
        '
        Me.ToolStripMenuItemDisper2.Image = CType(resources.GetObject("ToolStripMenuItemDisper2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemDisper2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemDisper2.Name = "ToolStripMenuItemDisper2"
        Me.ToolStripMenuItemDisper2.Size = New System.Drawing.Size(312, 134)
        Me.ToolStripMenuItemDisper2.Text = "Spline cubica"
        '
        'ToolStripMenuItemDisper3
        '
        Me.ToolStripMenuItemDisper3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RettaDiRegressioneToolStripMenuItem, Me.ParabolaDiEgressioneToolStripMenuItem, Me.CubicaDiRegressioneToolStripMenuItem, Me.RegressioneFunzionePotenzaToolStripMenuItem, Me.RegressioneEsponenzialeToolStripMenuItem, Me.RegressioneLogaritmicaToolStripMenuItem})
        Me.ToolStripMenuItemDisper3.Image = CType(resources.GetObject("ToolStripMenuItemDisper3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemDisper3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemDisper3.Name = "ToolStripMenuItemDisper3"
        Me.ToolStripMenuItemDisper3.Size = New System.Drawing.Size(312, 134)
        Me.ToolStripMenuItemDisper3.Text = "Curva di regressione"
        '
        'RettaDiRegressioneToolStripMenuItem
        '
        Me.RettaDiRegressioneToolStripMenuItem.Name = "RettaDiRegressioneToolStripMenuItem"
        Me.RettaDiRegressioneToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.RettaDiRegressioneToolStripMenuItem.Text = "Retta di regressione"
        '
        'ParabolaDiEgressioneToolStripMenuItem
        '
        Me.ParabolaDiEgressioneToolStripMenuItem.Name = "ParabolaDiEgressioneToolStripMenuItem"
        Me.ParabolaDiEgressioneToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ParabolaDiEgressioneToolStripMenuItem.Text = "Parabola di regressione"
        '
        'CubicaDiRegressioneToolStripMenuItem
        '
        Me.CubicaDiRegressioneToolStripMenuItem.Name = "CubicaDiRegressioneToolStripMenuItem"
        Me.CubicaDiRegressioneToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.CubicaDiRegressioneToolStripMenuItem.Text = "Cubica di regressione"
        '
        'RegressioneFunzionePotenzaToolStripMenuItem
        '
        Me.RegressioneFunzionePotenzaToolStripMenuItem.Name = "RegressioneFunzionePotenzaToolStripMenuItem"
        Me.RegressioneFunzionePotenzaToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.RegressioneFunzionePotenzaToolStripMenuItem.Text = "Regressione funzione potenza"
        '
        'RegressioneEsponenzialeToolStripMenuItem
        '
        Me.RegressioneEsponenzialeToolStripMenuItem.Name = "RegressioneEsponenzialeToolStripMenuItem"
        Me.RegressioneEsponenzialeToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.RegressioneEsponenzialeToolStripMenuItem.Text = "Regressione esponenziale"
        '
        'RegressioneLogaritmicaToolStripMenuItem
        '
        Me.RegressioneLogaritmicaToolStripMenuItem.Name = "RegressioneLogaritmicaToolStripMenuItem"
        Me.RegressioneLogaritmicaToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.RegressioneLogaritmicaToolStripMenuItem.Text = "Regressione logaritmica"
        '
        'ContextMenuStrip11
        '
        Me.ContextMenuStrip11.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemCurva1, Me.ToolStripMenuItemCurva2, Me.ToolStripMenuItemCurva3})
        Me.ContextMenuStrip11.Name = "ContextMenuStrip11"
        Me.ContextMenuStrip11.Size = New System.Drawing.Size(318, 292)
        '
        'ToolStripMenuItemCurva1
        '
        Me.ToolStripMenuItemCurva1.Image = CType(resources.GetObject("ToolStripMenuItemCurva1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemCurva1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemCurva1.Name = "ToolStripMenuItemCurva1"
        Me.ToolStripMenuItemCurva1.Size = New System.Drawing.Size(317, 96)
        Me.ToolStripMenuItemCurva1.Text = "Curva parametrica"
        '
        'ToolStripMenuItemCurva2
        '
        Me.ToolStripMenuItemCurva2.Image = CType(resources.GetObject("ToolStripMenuItemCurva2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemCurva2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripMenuItemCurva2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemCurva2.Name = "ToolStripMenuItemCurva2"
        Me.ToolStripMenuItemCurva2.Size = New System.Drawing.Size(317, 96)
        Me.ToolStripMenuItemCurva2.Text = "Curva in coordinate polari"
        '
        'ToolStripMenuItemCurva3
        '
        Me.ToolStripMenuItemCurva3.Image = CType(resources.GetObject("ToolStripMenuItemCurva3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemCurva3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemCurva3.Name = "ToolStripMenuItemCurva3"
        Me.ToolStripMenuItemCurva3.Size = New System.Drawing.Size(317, 96)
        Me.ToolStripMenuItemCurva3.Text = "Luogo di punti"
        '
        'ContextMenuStrip12
        '
        Me.ContextMenuStrip12.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemSdd1, Me.ToolStripMenuItemSdd2, Me.ToolStripMenuItemSdd3, Me.ToolStripSeparator52, Me.ToolStripMenuItemSdd4, Me.ToolStripMenuItemSdd5, Me.ToolStripMenuItemSdd8, Me.ToolStripMenuItemSdd9, Me.ToolStripSeparator49, Me.ToolStripMenuItemSdd6, Me.ToolStripMenuItemSdd7})
        Me.ContextMenuStrip12.Name = "ContextMenuStrip12"
        Me.ContextMenuStrip12.Size = New System.Drawing.Size(284, 750)
        '
        'ToolStripMenuItemSdd1
        '
        Me.ToolStripMenuItemSdd1.Image = CType(resources.GetObject("ToolStripMenuItemSdd1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSdd1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemSdd1.Name = "ToolStripMenuItemSdd1"
        Me.ToolStripMenuItemSdd1.Size = New System.Drawing.Size(283, 106)
        Me.ToolStripMenuItemSdd1.Text = "Orbita discreta 1D"
        '
        'ToolStripMenuItemSdd2
        '
        Me.ToolStripMenuItemSdd2.Image = CType(resources.GetObject("ToolStripMenuItemSdd2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSdd2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemSdd2.Name = "ToolStripMenuItemSdd2"
        Me.ToolStripMenuItemSdd2.Size = New System.Drawing.Size(283, 106)
        '
        'ToolStripMenuItemSdd3
        '
        Me.ToolStripMenuItemSdd3.Image = CType(resources.GetObject("ToolStripMenuItemSdd3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSdd3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemSdd3.Name = "ToolStripMenuItemSdd3"
        Me.ToolStripMenuItemSdd3.Size = New System.Drawing.Size(283, 106)
        '
        'ToolStripSeparator52
        '
        Me.ToolStripSeparator52.Name = "ToolStripSeparator52"
        Me.ToolStripSeparator52.Size = New System.Drawing.Size(280, 6)
        '
        'ToolStripMenuItemSdd4
        '
        Me.ToolStripMenuItemSdd4.Image = CType(resources.GetObject("ToolStripMenuItemSdd4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSdd4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemSdd4.Name = "ToolStripMenuItemSdd4"
        Me.ToolStripMenuItemSdd4.Size = New System.Drawing.Size(283, 106)
        Me.ToolStripMenuItemSdd4.Text = "Orbita discreta 2D"
        '
        'ToolStripMenuItemSdd5
        '
        Me.ToolStripMenuItemSdd5.Image = CType(resources.GetObject("ToolStripMenuItemSdd5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSdd5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemSdd5.Name = "ToolStripMenuItemSdd5"
        Me.ToolStripMenuItemSdd5.Size = New System.Drawing.Size(283, 106)
        Me.ToolStripMenuItemSdd5.Text = "Bacino d'attrazione"
        '
        'ToolStripMenuItemSdd8
        '
        Me.ToolStripMenuItemSdd8.Image = CType(resources.GetObject("ToolStripMenuItemSdd8.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSdd8.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripMenuItemSdd8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemSdd8.Name = "ToolStripMenuItemSdd8"
        Me.ToolStripMenuItemSdd8.Size = New System.Drawing.Size(283, 106)
        Me.ToolStripMenuItemSdd8.Text = "Escaping set"
        '
        'ToolStripMenuItemSdd9
        '
        Me.ToolStripMenuItemSdd9.Image = CType(resources.GetObject("ToolStripMenuItemSdd9.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSdd9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemSdd9.Name = "ToolStripMenuItemSdd9"
        Me.ToolStripMenuItemSdd9.Size = New System.Drawing.Size(283, 106)
        Me.ToolStripMenuItemSdd9.Text = "Filled Julia set"
        '
        'ToolStripSeparator49
        '
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        Me.ToolStripSeparator49.Size = New System.Drawing.Size(280, 6)
        '
        'ToolStripMenuItemSdd6
        '
        Me.ToolStripMenuItemSdd6.Image = CType(resources.GetObject("ToolStripMenuItemSdd6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSdd6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemSdd6.Name = "ToolStripMenuItemSdd6"
        Me.ToolStripMenuItemSdd6.Size = New System.Drawing.Size(283, 106)
        Me.ToolStripMenuItemSdd6.Text = "Autovalori, autovettori"
        '
        'ToolStripMenuItemSdd7
        '
        Me.ToolStripMenuItemSdd7.Image = CType(resources.GetObject("ToolStripMenuItemSdd7.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSdd7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemSdd7.Name = "ToolStripMenuItemSdd7"
        Me.ToolStripMenuItemSdd7.Size = New System.Drawing.Size(283, 106)
        Me.ToolStripMenuItemSdd7.Text = "Matrice jacobiana"
        '
        'PulsTesto
        '
        Me.PulsTesto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PulsTesto.Location = New System.Drawing.Point(755, 527)
        Me.PulsTesto.Name = "PulsTesto"
        Me.PulsTesto.Size = New System.Drawing.Size(19, 23)
        Me.PulsTesto.TabIndex = 55
        Me.PulsTesto.TabStop = False
        Me.PulsTesto.Text = "T"
        Me.PulsTesto.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip13
        '
        Me.ContextMenuStrip13.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemIntCurv1, Me.ToolStripMenuItemIntCurv2, Me.ToolStripMenuItemIntCurv3, Me.ToolStripMenuItemIntCurv4})
        Me.ContextMenuStrip13.Name = "ContextMenuStrip13"
        Me.ContextMenuStrip13.Size = New System.Drawing.Size(432, 220)
        '
        'ToolStripMenuItemIntCurv1
        '
        Me.ToolStripMenuItemIntCurv1.Image = CType(resources.GetObject("ToolStripMenuItemIntCurv1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemIntCurv1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemIntCurv1.Name = "ToolStripMenuItemIntCurv1"
        Me.ToolStripMenuItemIntCurv1.Size = New System.Drawing.Size(431, 54)
        Me.ToolStripMenuItemIntCurv1.Text = "Integrale curvilineo"
        '
        'ToolStripMenuItemIntCurv2
        '
        Me.ToolStripMenuItemIntCurv2.Image = CType(resources.GetObject("ToolStripMenuItemIntCurv2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemIntCurv2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemIntCurv2.Name = "ToolStripMenuItemIntCurv2"
        Me.ToolStripMenuItemIntCurv2.Size = New System.Drawing.Size(431, 54)
        Me.ToolStripMenuItemIntCurv2.Text = "Integrale forma differenziale"
        '
        'ToolStripMenuItemIntCurv3
        '
        Me.ToolStripMenuItemIntCurv3.Image = CType(resources.GetObject("ToolStripMenuItemIntCurv3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemIntCurv3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemIntCurv3.Name = "ToolStripMenuItemIntCurv3"
        Me.ToolStripMenuItemIntCurv3.Size = New System.Drawing.Size(431, 54)
        Me.ToolStripMenuItemIntCurv3.Text = "Integrale di flusso"
        '
        'ToolStripMenuItemIntCurv4
        '
        Me.ToolStripMenuItemIntCurv4.Image = CType(resources.GetObject("ToolStripMenuItemIntCurv4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemIntCurv4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemIntCurv4.Name = "ToolStripMenuItemIntCurv4"
        Me.ToolStripMenuItemIntCurv4.Size = New System.Drawing.Size(431, 54)
        Me.ToolStripMenuItemIntCurv4.Text = "Integrale complesso"
        '
        'ContextMenuStrip14
        '
        Me.ContextMenuStrip14.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemTesto1, Me.ToolStripMenuItemTesto2})
        Me.ContextMenuStrip14.Name = "ContextMenuStrip14"
        Me.ContextMenuStrip14.Size = New System.Drawing.Size(136, 48)
        '
        'ToolStripMenuItemTesto1
        '
        Me.ToolStripMenuItemTesto1.Name = "ToolStripMenuItemTesto1"
        Me.ToolStripMenuItemTesto1.Size = New System.Drawing.Size(135, 22)
        Me.ToolStripMenuItemTesto1.Text = "Testo"
        '
        'ToolStripMenuItemTesto2
        '
        Me.ToolStripMenuItemTesto2.Name = "ToolStripMenuItemTesto2"
        Me.ToolStripMenuItemTesto2.Size = New System.Drawing.Size(135, 22)
        Me.ToolStripMenuItemTesto2.Text = "Espressione"
        '
        'ContextMenuStrip15
        '
        Me.ContextMenuStrip15.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemZeri, Me.ToolStripMenuItemSistemaEq, Me.ToolStripMenuItemSistemaLin})
        Me.ContextMenuStrip15.Name = "ContextMenuStripZeri"
        Me.ContextMenuStrip15.Size = New System.Drawing.Size(322, 322)
        '
        'ToolStripMenuItemZeri
        '
        Me.ToolStripMenuItemZeri.Image = CType(resources.GetObject("ToolStripMenuItemZeri.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemZeri.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemZeri.Name = "ToolStripMenuItemZeri"
        Me.ToolStripMenuItemZeri.Size = New System.Drawing.Size(321, 106)
        Me.ToolStripMenuItemZeri.Text = "Zeri di una funzione"
        '
        'ToolStripMenuItemSistemaEq
        '
        Me.ToolStripMenuItemSistemaEq.Image = CType(resources.GetObject("ToolStripMenuItemSistemaEq.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSistemaEq.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemSistemaEq.Name = "ToolStripMenuItemSistemaEq"
        Me.ToolStripMenuItemSistemaEq.Size = New System.Drawing.Size(321, 106)
        Me.ToolStripMenuItemSistemaEq.Text = "Soluzioni sistema di equazioni"
        '
        'ToolStripMenuItemSistemaLin
        '
        Me.ToolStripMenuItemSistemaLin.Image = CType(resources.GetObject("ToolStripMenuItemSistemaLin.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemSistemaLin.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItemSistemaLin.Name = "ToolStripMenuItemSistemaLin"
        Me.ToolStripMenuItemSistemaLin.Size = New System.Drawing.Size(321, 106)
        Me.ToolStripMenuItemSistemaLin.Text = "Soluzioni sistema lineare"
        '
        'Ellisse4ToolStripMenuItem
        '
        Me.Ellisse4ToolStripMenuItem.Name = "Ellisse4ToolStripMenuItem"
        Me.Ellisse4ToolStripMenuItem.Size = New System.Drawing.Size(360, 22)
        Me.Ellisse4ToolStripMenuItem.Text = "Ellisse generica di equazione ax²+bxy+cy²+dx+ey+f=0"
        '
        'ContextMenuStrip17
        '
        Me.ContextMenuStrip17.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tab1ToolStripMenuItem, Me.Tab2ToolStripMenuItem, Me.Tab3ToolStripMenuItem, Me.ToolStripSeparator56, Me.Tab4ToolStripMenuItem, Me.ToolStripSeparator57, Me.Tab5ToolStripMenuItem, Me.ToolStripSeparator58, Me.Tab6ToolStripMenuItem, Me.ToolStripSeparator59, Me.Tab7ToolStripMenuItem, Me.Tab8ToolStripMenuItem, Me.Tab9ToolStripMenuItem, Me.ToolStripSeparator60, Me.Tab10ToolStripMenuItem, Me.Tab11ToolStripMenuItem})
        Me.ContextMenuStrip17.Name = "ContextMenuStrip17"
        Me.ContextMenuStrip17.Size = New System.Drawing.Size(413, 562)
        '
        'Tab1ToolStripMenuItem
        '
        Me.Tab1ToolStripMenuItem.Image = CType(resources.GetObject("Tab1ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Tab1ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tab1ToolStripMenuItem.Name = "Tab1ToolStripMenuItem"
        Me.Tab1ToolStripMenuItem.Size = New System.Drawing.Size(412, 48)
        Me.Tab1ToolStripMenuItem.Text = "Tabella x, f(x)"
        '
        'Tab2ToolStripMenuItem
        '
        Me.Tab2ToolStripMenuItem.Image = CType(resources.GetObject("Tab2ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Tab2ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tab2ToolStripMenuItem.Name = "Tab2ToolStripMenuItem"
        Me.Tab2ToolStripMenuItem.Size = New System.Drawing.Size(412, 48)
        Me.Tab2ToolStripMenuItem.Text = "Tabella x, f'(x)"
        '
        'Tab3ToolStripMenuItem
        '
        Me.Tab3ToolStripMenuItem.Image = CType(resources.GetObject("Tab3ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Tab3ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tab3ToolStripMenuItem.Name = "Tab3ToolStripMenuItem"
        Me.Tab3ToolStripMenuItem.Size = New System.Drawing.Size(412, 48)
        Me.Tab3ToolStripMenuItem.Text = "Tabella x, f''(x)"
        '
        'ToolStripSeparator56
        '
        Me.ToolStripSeparator56.Name = "ToolStripSeparator56"
        Me.ToolStripSeparator56.Size = New System.Drawing.Size(409, 6)
        '
        'Tab4ToolStripMenuItem
        '
        Me.Tab4ToolStripMenuItem.Image = CType(resources.GetObject("Tab4ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Tab4ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tab4ToolStripMenuItem.Name = "Tab4ToolStripMenuItem"
        Me.Tab4ToolStripMenuItem.Size = New System.Drawing.Size(412, 48)
        Me.Tab4ToolStripMenuItem.Text = "Tabella curva parametrica"
        '
        'ToolStripSeparator57
        '
        Me.ToolStripSeparator57.Name = "ToolStripSeparator57"
        Me.ToolStripSeparator57.Size = New System.Drawing.Size(409, 6)
        '
        'Tab5ToolStripMenuItem
        '
        Me.Tab5ToolStripMenuItem.Image = CType(resources.GetObject("Tab5ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Tab5ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tab5ToolStripMenuItem.Name = "Tab5ToolStripMenuItem"
        Me.Tab5ToolStripMenuItem.Size = New System.Drawing.Size(412, 48)
        Me.Tab5ToolStripMenuItem.Text = "Tabella somme parziali"
        '
        'ToolStripSeparator58
        '
        Me.ToolStripSeparator58.Name = "ToolStripSeparator58"
        Me.ToolStripSeparator58.Size = New System.Drawing.Size(409, 6)
        '
        'Tab6ToolStripMenuItem
        '
        Me.Tab6ToolStripMenuItem.Image = CType(resources.GetObject("Tab6ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Tab6ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tab6ToolStripMenuItem.Name = "Tab6ToolStripMenuItem"
        Me.Tab6ToolStripMenuItem.Size = New System.Drawing.Size(412, 48)
        Me.Tab6ToolStripMenuItem.Text = "Tabella somme di Riemann"
        '
        'ToolStripSeparator59
        '
        Me.ToolStripSeparator59.Name = "ToolStripSeparator59"
        Me.ToolStripSeparator59.Size = New System.Drawing.Size(409, 6)
        '
        'Tab7ToolStripMenuItem
        '
        Me.Tab7ToolStripMenuItem.Image = CType(resources.GetObject("Tab7ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Tab7ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tab7ToolStripMenuItem.Name = "Tab7ToolStripMenuItem"
        Me.Tab7ToolStripMenuItem.Size = New System.Drawing.Size(412, 48)
        '
        'Tab8ToolStripMenuItem
        '
        Me.Tab8ToolStripMenuItem.Image = CType(resources.GetObject("Tab8ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Tab8ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tab8ToolStripMenuItem.Name = "Tab8ToolStripMenuItem"
        Me.Tab8ToolStripMenuItem.Size = New System.Drawing.Size(412, 48)
        '
        'Tab9ToolStripMenuItem
        '
        Me.Tab9ToolStripMenuItem.Image = CType(resources.GetObject("Tab9ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Tab9ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tab9ToolStripMenuItem.Name = "Tab9ToolStripMenuItem"
        Me.Tab9ToolStripMenuItem.Size = New System.Drawing.Size(412, 48)
        '
        'ToolStripSeparator60
        '
        Me.ToolStripSeparator60.Name = "ToolStripSeparator60"
        Me.ToolStripSeparator60.Size = New System.Drawing.Size(409, 6)
        '
        'Tab10ToolStripMenuItem
        '
        Me.Tab10ToolStripMenuItem.Image = CType(resources.GetObject("Tab10ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Tab10ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tab10ToolStripMenuItem.Name = "Tab10ToolStripMenuItem"
        Me.Tab10ToolStripMenuItem.Size = New System.Drawing.Size(412, 48)
        Me.Tab10ToolStripMenuItem.Text = "Tabella orbita discreta 1D"
        '
        'Tab11ToolStripMenuItem
        '
        Me.Tab11ToolStripMenuItem.Image = CType(resources.GetObject("Tab11ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Tab11ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tab11ToolStripMenuItem.Name = "Tab11ToolStripMenuItem"
        Me.Tab11ToolStripMenuItem.Size = New System.Drawing.Size(412, 48)
        Me.Tab11ToolStripMenuItem.Text = "Tabella orbita discreta 2D"
        '
        'ContextMenuStrip18
        '
        Me.ContextMenuStrip18.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Operatore0ToolStripMenuItem, Me.Operatore3ToolStripMenuItem, Me.Operatore1ToolStripMenuItem, Me.Operatore2ToolStripMenuItem})
        Me.ContextMenuStrip18.Name = "ContextMenuStrip18"
        Me.ContextMenuStrip18.Size = New System.Drawing.Size(338, 292)
        '
        'Operatore0ToolStripMenuItem
        '
        Me.Operatore0ToolStripMenuItem.Image = CType(resources.GetObject("Operatore0ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Operatore0ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Operatore0ToolStripMenuItem.Name = "Operatore0ToolStripMenuItem"
        Me.Operatore0ToolStripMenuItem.Size = New System.Drawing.Size(337, 72)
        Me.Operatore0ToolStripMenuItem.Text = "Gradiente"
        '
        'Operatore3ToolStripMenuItem
        '
        Me.Operatore3ToolStripMenuItem.Image = CType(resources.GetObject("Operatore3ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Operatore3ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Operatore3ToolStripMenuItem.Name = "Operatore3ToolStripMenuItem"
        Me.Operatore3ToolStripMenuItem.Size = New System.Drawing.Size(337, 72)
        Me.Operatore3ToolStripMenuItem.Text = "Derivata direzionale"
        '
        'Operatore1ToolStripMenuItem
        '
        Me.Operatore1ToolStripMenuItem.Image = CType(resources.GetObject("Operatore1ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Operatore1ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Operatore1ToolStripMenuItem.Name = "Operatore1ToolStripMenuItem"
        Me.Operatore1ToolStripMenuItem.Size = New System.Drawing.Size(337, 72)
        Me.Operatore1ToolStripMenuItem.Text = "Divergenza di un campo vettoriale"
        '
        'Operatore2ToolStripMenuItem
        '
        Me.Operatore2ToolStripMenuItem.Image = CType(resources.GetObject("Operatore2ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Operatore2ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Operatore2ToolStripMenuItem.Name = "Operatore2ToolStripMenuItem"
        Me.Operatore2ToolStripMenuItem.Size = New System.Drawing.Size(337, 72)
        Me.Operatore2ToolStripMenuItem.Text = "Rotore 2D di un campo vettoriale"
        '
        'HelpEulero
        '
        Me.HelpEulero.Image = CType(resources.GetObject("HelpEulero.Image"), System.Drawing.Image)
        Me.HelpEulero.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpEulero.Name = "HelpEulero"
        Me.HelpEulero.Size = New System.Drawing.Size(412, 22)
        Me.HelpEulero.Text = "Discretizzazione di un’equazione differenziale, metodo di Eulero"
        '
        'FrmGrafico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.PulsHome)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PulsTesto)
        Me.Controls.Add(Me.PulsMappa)
        Me.Controls.Add(Me.PulsSuccessione)
        Me.Controls.Add(Me.PulsSemipiano)
        Me.Controls.Add(Me.PulsDispersione)
        Me.Controls.Add(Me.PulsPoligono)
        Me.Controls.Add(Me.PulsPunto)
        Me.Controls.Add(Me.PulsCirconferenza)
        Me.Controls.Add(Me.PulsRetta)
        Me.Controls.Add(Me.Puls_Curva_Param)
        Me.Controls.Add(Me.PulsIntCurv)
        Me.Controls.Add(Me.PulsIntDoppio)
        Me.Controls.Add(Me.LabelCoord)
        Me.Controls.Add(Me.PulsSomma)
        Me.Controls.Add(Me.PulsVet)
        Me.Controls.Add(Me.PulsEdo)
        Me.Controls.Add(Me.PulsIntegraleIndef)
        Me.Controls.Add(Me.PulsTrasformazione)
        Me.Controls.Add(Me.PulsOperatoreDiff)
        Me.Controls.Add(Me.PulsMax)
        Me.Controls.Add(Me.PulsEquazione)
        Me.Controls.Add(Me.PulsIntegrale)
        Me.Controls.Add(Me.PulsTabula)
        Me.Controls.Add(Me.PulsChiudiFinestre)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.PulsSet)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PulsCreaMiniatura)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.PulsFSecondo)
        Me.Controls.Add(Me.PulsFPrimo)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.PulsReset)
        Me.Controls.Add(Me.DataGridOggetti)
        Me.Controls.Add(Me.PulsCronologia)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PulsCopia)
        Me.Controls.Add(Me.PulsTracciaSel)
        Me.Controls.Add(Me.PulsCancSel)
        Me.Controls.Add(Me.ListBoxOggetti)
        Me.Controls.Add(Me.PulsDefFunz)
        Me.Controls.Add(Me.PulsImposta)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(600, 600)
        Me.Name = "FrmGrafico"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EffeDiX 9"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.DataGridOggetti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ContextMenuStrip4.ResumeLayout(False)
        Me.ContextMenuStrip5.ResumeLayout(False)
        Me.ContextMenuStrip6.ResumeLayout(False)
        Me.ContextMenuStrip7.ResumeLayout(False)
        Me.ContextMenuStrip8.ResumeLayout(False)
        Me.ContextMenuStrip9.ResumeLayout(False)
        Me.ContextMenuStrip10.ResumeLayout(False)
        Me.ContextMenuStrip11.ResumeLayout(False)
        Me.ContextMenuStrip12.ResumeLayout(False)
        Me.ContextMenuStrip13.ResumeLayout(False)
        Me.ContextMenuStrip14.ResumeLayout(False)
        Me.ContextMenuStrip15.ResumeLayout(False)
        Me.ContextMenuStrip17.ResumeLayout(False)
        Me.ContextMenuStrip18.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
