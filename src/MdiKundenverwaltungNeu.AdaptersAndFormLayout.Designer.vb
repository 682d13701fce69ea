Partial Public Class MdiKundenverwaltungNeu
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiKundenverwaltungNeu))
        Me.LayoutControlItem10.Text = "Farbrezeptur"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(63, 13)
        Me.LayoutControlItem11.Control = Me.XtraScrollableControl16
        Me.LayoutControlItem11.CustomizationFormText = "Besuchsbericht"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(526, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem2"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(370, 109)
        Me.LayoutControlItem11.Text = "Bemerkung"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(63, 13)
        Me.LayoutControlItem12.Control = Me.LookUpEdit3
        Me.LayoutControlItem12.CustomizationFormText = "Stylist"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(526, 109)
        Me.LayoutControlItem12.Name = "LayoutControlItem3"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(370, 24)
        Me.LayoutControlItem12.Text = "Stylist"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(63, 13)
        '
        'Welle_typ_luTableAdapter
        '
        Me.Welle_typ_luTableAdapter.ClearBeforeFill = True
        ' 
        'PrinterThread
        ' 
        Me.PrinterThread.WorkerReportsProgress = True
        Me.PrinterThread.WorkerSupportsCancellation = True
        ' 
        'EmailThread
        ' 
        Me.EmailThread.WorkerReportsProgress = True
        Me.EmailThread.WorkerSupportsCancellation = True
        '
        'FilterTableAdapter
        '
        Me.FilterTableAdapter.ClearBeforeFill = True
        '
        'Geschlecht_luTableAdapter
        '
        Me.Geschlecht_luTableAdapter.ClearBeforeFill = True
        '
        'BehandlungTableAdapter
        '
        Me.BehandlungTableAdapter.ClearBeforeFill = True
        '
        'Rezeptur_farbeTableAdapter
        '
        Me.Rezeptur_farbeTableAdapter.ClearBeforeFill = True
        '
        'Rezeptur_welleTableAdapter
        '
        Me.Rezeptur_welleTableAdapter.ClearBeforeFill = True
        '
        'Bonus_system_luTableAdapter
        '
        Me.Bonus_system_luTableAdapter.ClearBeforeFill = True
        '
        'GenderImageList
        '
        Me.GenderImageList.ImageStream = CType(resources.GetObject("GenderImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.GenderImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.GenderImageList.Images.SetKeyName(0, "unknown.png")
        Me.GenderImageList.Images.SetKeyName(1, "male.png")
        Me.GenderImageList.Images.SetKeyName(2, "female.png")
        Me.GenderImageList.Images.SetKeyName(3, "kids.png")
        Me.GenderImageList.Images.SetKeyName(4, "family.png")
        '
        'Farbtechnik_luTableAdapter
        '
        Me.Farbtechnik_luTableAdapter.ClearBeforeFill = True
        '
        'Neukunden_fragebogenTableAdapter
        '
        Me.Neukunden_fragebogenTableAdapter.ClearBeforeFill = True
        '
        'OpenFile
        '
        Me.OpenFile.FileName = "OpenFileDialog1"
        '
        'Kosmetik_behandlungTableAdapter
        '
        Me.Kosmetik_behandlungTableAdapter.ClearBeforeFill = True
        '
        'LayoutControlItemCosmetics
        '
        Me.LayoutControlItemCosmetics.CustomizationFormText = "LayoutControlItemCosmetics"
        Me.LayoutControlItemCosmetics.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemCosmetics.Name = "LayoutControlItemCosmetics"
        Me.LayoutControlItemCosmetics.Size = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemCosmetics.Text = "LayoutControlItemCosmetics"
        Me.LayoutControlItemCosmetics.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItemCosmetics.TextToControlDistance = 5
        ' 
        ' MdiKundenverwaltungNeu
        ' 
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0F, 96.0F)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1261, 725)
        Me.Controls.Add(Me.SplitCustomer)
        Me.Controls.Add(Me.RibbonControlCustomer)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MdiKundenverwaltungNeu"
        Me.Ribbon = RibbonControlCustomer
        Me.Text = "Kundenverwaltung"
        CType(RepositoryYesNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SplitCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        SplitCustomer.ResumeLayout(False)
        CType(customerListGrid, System.ComponentModel.ISupportInitialize).EndInit()
        ContextMenuKunde.ResumeLayout(False)
        CType(customerListGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl10.ResumeLayout(False)
        PanelControl10.PerformLayout()
        CType(amountCustomers.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl11, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl11.ResumeLayout(False)
        PanelControl11.PerformLayout()
        Panel1.ResumeLayout(False)
        CType(TabControlKunde, System.ComponentModel.ISupportInitialize).EndInit()
        TabControlKunde.ResumeLayout(False)
        XtraTabPageAddress.ResumeLayout(False)
        XtraTabPageAddress.PerformLayout()
        CType(GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl8.ResumeLayout(False)
        GroupControl8.PerformLayout()
        CType(AppointmentList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CAppointmentDataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbBemerkung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbErsterBesuch.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbErsterBesuch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbAnzahlBesuche.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbLetzterTermin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbLetzterTermin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl18, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl18.ResumeLayout(False)
        GroupControl18.PerformLayout()
        CType(PanelRabattValues, System.ComponentModel.ISupportInitialize).EndInit()
        PanelRabattValues.ResumeLayout(False)
        CType(SplitRabattPanel, System.ComponentModel.ISupportInitialize).EndInit()
        SplitRabattPanel.ResumeLayout(False)
        CType(dbDiscount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbDiscountProd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbBonusCredits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbBonusSystem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BonussystemluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        TableLayoutPanel1.ResumeLayout(False)
        CType(GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl7.ResumeLayout(False)
        CType(dbPlannedAction3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbPlannedAction1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbPlannedAction2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbMarkiert.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl6.ResumeLayout(False)
        GroupControl6.PerformLayout()
        CType(CreditPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CreditPanel.ResumeLayout(False)
        CreditPanel.PerformLayout()
        CType(dbCredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbLadengeschaeft.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbMitarbeiter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Mitarbeiter_LU_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbStammkunde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl5.ResumeLayout(False)
        GroupControl5.PerformLayout()
        Panel2.ResumeLayout(False)
        DSGVOPanel.ResumeLayout(False)
        CType(dbDsgvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbAnrede.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(IdKunde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Bild, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbGeschlecht.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GeschlechtluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbMailinglist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbVorname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbNachname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbStrasse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbPlz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbOrt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbTelefon_office.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbIban.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbMobil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbGeburtstag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbBriefanrede.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SuchstringTextEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        XtraTabPageVisits.ResumeLayout(False)
        CType(SplitContainerControl5, System.ComponentModel.ISupportInitialize).EndInit()
        SplitContainerControl5.ResumeLayout(False)
        CType(GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl9.ResumeLayout(False)
        CType(PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl3.ResumeLayout(False)
        CType(TreatmentList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BehandlungBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Sms_pro_customerDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TreatmentListView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(WelletypluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl9.ResumeLayout(False)
        CType(GroupControl10, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl10.ResumeLayout(False)
        CType(LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        LayoutControl3.ResumeLayout(False)
        XtraScrollableControl4.ResumeLayout(False)
        XtraScrollableControl4.PerformLayout()
        XtraScrollableControl11.ResumeLayout(False)
        XtraScrollableControl11.PerformLayout()
        ContextMenuEditColorTreatment.ResumeLayout(False)
        XtraScrollableControl12.ResumeLayout(False)
        XtraScrollableControl12.PerformLayout()
        ContextMenuEditWaveTreatment.ResumeLayout(False)
        CType(LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl11, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl11.ResumeLayout(False)
        CType(LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        LayoutControl1.ResumeLayout(False)
        CType(currentStylist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        XtraScrollableControl9.ResumeLayout(False)
        XtraScrollableControl9.PerformLayout()
        ContextMenuTreatment.ResumeLayout(False)
        XtraScrollableControl10.ResumeLayout(False)
        XtraScrollableControl10.PerformLayout()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        XtraTabPageColoration.ResumeLayout(False)
        CType(SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        SplitContainerControl1.ResumeLayout(False)
        CType(GroupControl12, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl12.ResumeLayout(False)
        CType(PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl4.ResumeLayout(False)
        CType(ColorFormularList, System.ComponentModel.ISupportInitialize).EndInit()
        ContextMenuColorTreatment.ResumeLayout(False)
        CType(RezepturfarbeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ColorFormularListView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLUTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(FarbtypluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLUStylist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLUTechnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(FarbtechnikluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl13, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl13.ResumeLayout(False)
        CType(GroupControl13, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl13.ResumeLayout(False)
        CType(LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        LayoutControl4.ResumeLayout(False)
        CType(currentColorStylist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        XtraScrollableControl13.ResumeLayout(False)
        XtraScrollableControl13.PerformLayout()
        XtraScrollableControl14.ResumeLayout(False)
        XtraScrollableControl14.PerformLayout()
        CType(LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        XtraTabPageWave.ResumeLayout(False)
        CType(SplitContainerControl3, System.ComponentModel.ISupportInitialize).EndInit()
        SplitContainerControl3.ResumeLayout(False)
        CType(GroupControl14, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl14.ResumeLayout(False)
        CType(PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl2.ResumeLayout(False)
        CType(waveFormularList, System.ComponentModel.ISupportInitialize).EndInit()
        ContextMenuWaveTreatment.ResumeLayout(False)
        CType(RezepturwelleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(waveFormularListView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLUStylist1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl12, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl12.ResumeLayout(False)
        CType(GroupControl15, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl15.ResumeLayout(False)
        CType(LayoutControl6, System.ComponentModel.ISupportInitialize).EndInit()
        LayoutControl6.ResumeLayout(False)
        XtraScrollableControl17.ResumeLayout(False)
        XtraScrollableControl17.PerformLayout()
        XtraScrollableControl18.ResumeLayout(False)
        XtraScrollableControl18.PerformLayout()
        CType(currentWaveStylist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        XtraTabPageCosmetics.ResumeLayout(False)
        CType(SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        SplitContainerControl2.ResumeLayout(False)
        CType(GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl2.ResumeLayout(False)
        CType(PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl6.ResumeLayout(False)
        CType(GridControlCosmetic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CosmeticBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewCosmetic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl8.ResumeLayout(False)
        CType(GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl3.ResumeLayout(False)
        CType(LayoutControl7, System.ComponentModel.ISupportInitialize).EndInit()
        LayoutControl7.ResumeLayout(False)
        CType(CurrentTreatmentStylist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        XtraScrollableControl2.ResumeLayout(False)
        XtraScrollableControl2.PerformLayout()
        XtraScrollableControl3.ResumeLayout(False)
        XtraScrollableControl3.PerformLayout()
        CType(LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        XtraTabPageQuestionaire.ResumeLayout(False)
        XtraScrollableControl5.ResumeLayout(False)
        XtraScrollableControl5.PerformLayout()
        CType(IdFragebogen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Neukunden_fragebogenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        FragebogenPanel.ResumeLayout(False)
        CType(VGridFragebogen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryYesNoLight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(JaneinleichtluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(HaarlaengeluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        XtraTabPageFoto.ResumeLayout(False)
        CType(SplitContainerControl4, System.ComponentModel.ISupportInitialize).EndInit()
        SplitContainerControl4.ResumeLayout(False)
        CType(PanelControl15, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl15.ResumeLayout(False)
        PhotoControl.ResumeLayout(False)
        CType(CustomerPhotoTempl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl14, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl14.ResumeLayout(False)
        CType(GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl1.ResumeLayout(False)
        CType(PanelPhotoData, System.ComponentModel.ISupportInitialize).EndInit()
        PanelPhotoData.ResumeLayout(False)
        CType(dbPhotoDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbPhotoDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dbPhotoRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        XtraTabPageContact.ResumeLayout(False)
        CType(SplitContainerControl6, System.ComponentModel.ISupportInitialize).EndInit()
        SplitContainerControl6.ResumeLayout(False)
        CType(GroupControl16, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl16.ResumeLayout(False)
        CType(PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl5.ResumeLayout(False)
        CType(contactListGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(contactListGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(contactButtonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        contactButtonPanel.ResumeLayout(False)
        CType(GroupControl17, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl17.ResumeLayout(False)
        CType(LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        LayoutControl2.ResumeLayout(False)
        CType(KontaktTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl7.ResumeLayout(False)
        PanelControl7.PerformLayout()
        CType(KundeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(KontaktartluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RibbonControlCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemMonth1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositorySort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemFreeFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(FilterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemComboBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemComboBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryRBarFilterStylist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemComboBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemComboBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemComboBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemDateEdit2.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemComboBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        CType(GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEdit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControl5, System.ComponentModel.ISupportInitialize).EndInit()
        LayoutControl5.ResumeLayout(False)
        CType(LookUpEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        XtraScrollableControl15.ResumeLayout(False)
        XtraScrollableControl15.PerformLayout()
        XtraScrollableControl16.ResumeLayout(False)
        XtraScrollableControl16.PerformLayout()
        CType(LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItemCosmetics, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)

    End Sub

End Class
