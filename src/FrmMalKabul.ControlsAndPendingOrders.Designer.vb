Partial Class FrmMalKabul
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMalKabul))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.pageBekleyen = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewBekleyenSiparis = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colSIPHARMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSIPHARMIKTAR2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pageGiris = New DevExpress.XtraTab.XtraTabPage()
        Me.tblGirisAna = New System.Windows.Forms.TableLayoutPanel()
        Me.tblGirisUst = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBarKod = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtQrKod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtCarpan = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmiktar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.txtpartino = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMiktar2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBirim2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGelenMiktar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGelenMiktar2 = New DevExpress.XtraEditors.TextEdit()
        Me.tblGirisAlt = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.tblGorselKontrol = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.lblKorozyon = New DevExpress.XtraEditors.LabelControl()
        Me.lblDeformasyon = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.chkpaslanma = New DevExpress.XtraEditors.RadioGroup()
        Me.chkambalaj = New DevExpress.XtraEditors.RadioGroup()
        Me.chkboya = New DevExpress.XtraEditors.RadioGroup()
        Me.chkKorozyon = New DevExpress.XtraEditors.RadioGroup()
        Me.chkDeformasyon = New DevExpress.XtraEditors.RadioGroup()
        Me.lblAmbalajDurumu = New DevExpress.XtraEditors.LabelControl()
        Me.lblBoyaKaplama = New DevExpress.XtraEditors.LabelControl()
        Me.chkAmbalajDurumu = New DevExpress.XtraEditors.RadioGroup()
        Me.chkBoyaKaplama = New DevExpress.XtraEditors.RadioGroup()
        Me.grpBoyutsalKontrol = New DevExpress.XtraEditors.GroupControl()
        Me.tblBoyutsalKontrol = New System.Windows.Forms.TableLayoutPanel()
        Me.lblBoyutsalNormal = New DevExpress.XtraEditors.LabelControl()
        Me.lblBoyutsalOlculen1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblBoyutsalOlculen2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblKalinlik = New DevExpress.XtraEditors.LabelControl()
        Me.lblEn = New DevExpress.XtraEditors.LabelControl()
        Me.lblBoy = New DevExpress.XtraEditors.LabelControl()
        Me.txtKalinlikNormal = New DevExpress.XtraEditors.TextEdit()
        Me.txtKalinlikOlculen1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtKalinlikOlculen2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtEnNormal = New DevExpress.XtraEditors.TextEdit()
        Me.txtEnOlculen1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtEnOlculen2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBoyNormal = New DevExpress.XtraEditors.TextEdit()
        Me.txtBoyOlculen1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBoyOlculen2 = New DevExpress.XtraEditors.TextEdit()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.grpSertifika = New DevExpress.XtraEditors.GroupControl()
        Me.txtSertifikaNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblSertifikaNo = New DevExpress.XtraEditors.LabelControl()
        Me.rgSertifika = New DevExpress.XtraEditors.RadioGroup()
        Me.tblGirisOrta = New System.Windows.Forms.TableLayoutPanel()
        Me.tblDurumButonlari = New System.Windows.Forms.TableLayoutPanel()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.tabGirisBilgi = New DevExpress.XtraTab.XtraTabControl()
        Me.pageGirisStokBilgileri = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtStkKod = New DevExpress.XtraEditors.TextEdit()
        Me.txtStkCinsi = New DevExpress.XtraEditors.TextEdit()
        Me.txtTakipNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtStkBirim = New DevExpress.XtraEditors.TextEdit()
        Me.txtKalMiktar = New DevExpress.XtraEditors.TextEdit()
        Me.txtKalMiktar2 = New DevExpress.XtraEditors.TextEdit()
        Me.chkIsEmri = New DevExpress.XtraEditors.CheckEdit()
        Me.txtRafKodu = New DevExpress.XtraEditors.TextEdit()
        Me.txtSonrakiDepo = New DevExpress.XtraEditors.TextEdit()
        Me.txtmuhasebekodu = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.pageGirisAciklama = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.txtaciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.StatusEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.pageSertifika = New DevExpress.XtraTab.XtraTabPage()
        Me.userDocumentSertifika = New ObredexComponents.userDocument()
        Me.pnlSertifikaUst = New DevExpress.XtraEditors.PanelControl()
        Me.btnSertifikaDevam = New DevExpress.XtraEditors.SimpleButton()
        Me.pageTeslimAlinan = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewTeslimAlinan = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTSIPHARMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTSIPHARPARTINO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnKaldir = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colTSIPHARMIKTAR2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StandaloneBarDockControlTeslim = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnBarKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBarDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBarYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBarIptal = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.BarTeslim = New DevExpress.XtraBars.Bar()
        Me.btnSatirYukari = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatirAsagi = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnBarEtiket = New DevExpress.XtraBars.BarButtonItem()
        Me.lblSertifika = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.tblAltIslem = New System.Windows.Forms.TableLayoutPanel()
        Me.tblAltSol = New System.Windows.Forms.TableLayoutPanel()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDisaVer = New DevExpress.XtraEditors.SimpleButton()
        Me.tblAltSag = New System.Windows.Forms.TableLayoutPanel()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtPostaKodu = New DevExpress.XtraEditors.TextEdit()
        Me.txtEposta = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelefon = New DevExpress.XtraEditors.TextEdit()
        Me.txtIlce = New DevExpress.XtraEditors.TextEdit()
        Me.txtIl = New DevExpress.XtraEditors.TextEdit()
        Me.txtUlke = New DevExpress.XtraEditors.TextEdit()
        Me.txtAdresTip = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtCarKod = New DevExpress.XtraEditors.TextEdit()
        Me.txtCarUnvan = New DevExpress.XtraEditors.TextEdit()
        Me.txtCarYetkili = New DevExpress.XtraEditors.TextEdit()
        Me.txtAdres1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtAdres3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtAdres2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtVerDaire = New DevExpress.XtraEditors.TextEdit()
        Me.txtVerNo = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.tabIrsaliyeBilgi = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtIrsfisTip = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtPlaka = New DevExpress.XtraEditors.TextEdit()
        Me.txtIrsaliye = New DevExpress.XtraEditors.TextEdit()
        Me.txtTarih = New DevExpress.XtraEditors.DateEdit()
        Me.txtTeslimAlan = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtTeslimEden = New DevExpress.XtraEditors.TextEdit()
        Me.txtIrsSaat = New DevExpress.XtraEditors.TimeEdit()
        Me.txtRefNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtSipRefNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtStkRefNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtMalKabulFisNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtOzKod1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzKod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzKod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtDepo = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblOzKod1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblOzKod2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblOzKod3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblMalKabulFisNo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.pageBekleyen.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBekleyenSiparis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pageGiris.SuspendLayout()
        Me.tblGirisAna.SuspendLayout()
        Me.tblGirisUst.SuspendLayout()
        CType(Me.txtBarKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQrKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCarpan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpartino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMiktar2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBirim2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGelenMiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGelenMiktar2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblGirisAlt.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        Me.tblGorselKontrol.SuspendLayout()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkpaslanma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkambalaj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkboya.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKorozyon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDeformasyon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAmbalajDurumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBoyaKaplama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBoyutsalKontrol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBoyutsalKontrol.SuspendLayout()
        Me.tblBoyutsalKontrol.SuspendLayout()
        CType(Me.txtKalinlikNormal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKalinlikOlculen1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKalinlikOlculen2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnNormal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnOlculen1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnOlculen2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBoyNormal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBoyOlculen1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBoyOlculen2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.grpSertifika, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSertifika.SuspendLayout()
        CType(Me.txtSertifikaNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgSertifika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblGirisOrta.SuspendLayout()
        Me.tblDurumButonlari.SuspendLayout()
        CType(Me.tabGirisBilgi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGirisBilgi.SuspendLayout()
        Me.pageGirisStokBilgileri.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtStkKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkCinsi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTakipNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkBirim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKalMiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKalMiktar2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsEmri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRafKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSonrakiDepo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmuhasebekodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pageGirisAciklama.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtaciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.StatusEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pageSertifika.SuspendLayout()
        CType(Me.pnlSertifikaUst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSertifikaUst.SuspendLayout()
        Me.pageTeslimAlinan.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewTeslimAlinan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnKaldir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.tblAltIslem.SuspendLayout()
        Me.tblAltSol.SuspendLayout()
        Me.tblAltSag.SuspendLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.txtPostaKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEposta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIlce.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUlke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresTip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCarKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCarUnvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCarYetkili.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdres1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdres3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdres2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVerDaire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVerNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabIrsaliyeBilgi.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.txtIrsfisTip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlaka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIrsaliye.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarih.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarih.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTeslimAlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTeslimEden.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIrsSaat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSipRefNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkRefNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMalKabulFisNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblOzKod1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblOzKod2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblOzKod3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMalKabulFisNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AppearancePage.Header.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.XtraTabControl1.AppearancePage.Header.Options.UseFont = True
        Me.XtraTabControl1.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.PaintStyleName = "Office2003"
        Me.XtraTabControl1.SelectedTabPage = Me.pageBekleyen
        Me.XtraTabControl1.Size = New System.Drawing.Size(1441, 869)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.pageBekleyen, Me.pageGiris, Me.pageSertifika, Me.pageTeslimAlinan})
        '
        'pageBekleyen
        '
        Me.pageBekleyen.Controls.Add(Me.GridControl1)
        Me.pageBekleyen.ImageOptions.Image = CType(resources.GetObject("pageBekleyen.ImageOptions.Image"), System.Drawing.Image)
        Me.pageBekleyen.Margin = New System.Windows.Forms.Padding(2)
        Me.pageBekleyen.Name = "pageBekleyen"
        Me.pageBekleyen.Size = New System.Drawing.Size(1439, 810)
        Me.pageBekleyen.Text = "Bekleyen Sipariş"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridViewBekleyenSiparis
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(1439, 810)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBekleyenSiparis})
        '
        'GridViewBekleyenSiparis
        '
        Me.GridViewBekleyenSiparis.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.colSIPHARMIKTAR, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn29, Me.GridColumn30, Me.colSIPHARMIKTAR2, Me.GridColumn17, Me.GridColumn32, Me.GridColumn34, Me.GridColumn35, Me.GridColumn36, Me.GridColumn37, Me.GridColumn38})
        Me.GridViewBekleyenSiparis.GridControl = Me.GridControl1
        Me.GridViewBekleyenSiparis.LevelIndent = 0
        Me.GridViewBekleyenSiparis.Name = "GridViewBekleyenSiparis"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Sip. Tarihi"
        Me.GridColumn1.FieldName = "SIPFISTAR"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Sip. No"
        Me.GridColumn2.FieldName = "SIPFISEVRAKNO1"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Stok Kodu"
        Me.GridColumn3.FieldName = "SIPHARSTKKOD"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 87
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Stok Cinsi"
        Me.GridColumn4.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.GridColumn4.FieldName = "SIPHARSTKCINS"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 186
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'colSIPHARMIKTAR
        '
        Me.colSIPHARMIKTAR.Caption = "Miktar"
        Me.colSIPHARMIKTAR.FieldName = "SIPHARMIKTAR"
        Me.colSIPHARMIKTAR.Name = "colSIPHARMIKTAR"
        Me.colSIPHARMIKTAR.Visible = True
        Me.colSIPHARMIKTAR.VisibleIndex = 5
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Kalan Miktar"
        Me.GridColumn6.DisplayFormat.FormatString = "N2"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "SIPHARKALMIKTAR"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 9
        Me.GridColumn6.Width = 109
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Teslim Alınan Miktar"
        Me.GridColumn7.DisplayFormat.FormatString = "N2"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "SIPHARTESMIKTAR"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 7
        Me.GridColumn7.Width = 150
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Açıklama"
        Me.GridColumn8.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.GridColumn8.FieldName = "SIPHARACIKLAMA"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 11
        Me.GridColumn8.Width = 122
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Raf Kodu"
        Me.GridColumn9.FieldName = "STKRAFKODU"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 16
        Me.GridColumn9.Width = 60
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Reyon Kodu"
        Me.GridColumn10.FieldName = "STKREYKODU"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 17
        Me.GridColumn10.Width = 58
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Takip No"
        Me.GridColumn11.FieldName = "SIPHARTAKIPNO"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 18
        Me.GridColumn11.Width = 110
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Birim"
        Me.GridColumn12.FieldName = "SIPHARSTKBRM"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 4
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Kdv"
        Me.GridColumn25.FieldName = "SIPHARKDVYUZ"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Kdv Matrah"
        Me.GridColumn26.FieldName = "SIPHARKDVMATRAH"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Kdv Tutar"
        Me.GridColumn27.FieldName = "SIPHARKDVTUTAR"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Fiyat"
        Me.GridColumn29.FieldName = "SIPHARFIYAT"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Kalan Miktar 2"
        Me.GridColumn30.DisplayFormat.FormatString = "N2"
        Me.GridColumn30.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn30.FieldName = "SIPHARKALMIKTAR2"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowEdit = False
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 10
        Me.GridColumn30.Width = 96
        '
        'colSIPHARMIKTAR2
        '
        Me.colSIPHARMIKTAR2.Caption = "Miktar 2"
        Me.colSIPHARMIKTAR2.FieldName = "SIPHARMIKTAR2"
        Me.colSIPHARMIKTAR2.Name = "colSIPHARMIKTAR2"
        Me.colSIPHARMIKTAR2.Visible = True
        Me.colSIPHARMIKTAR2.VisibleIndex = 6
        Me.colSIPHARMIKTAR2.Width = 76
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Sonraki Depo Kodu"
        Me.GridColumn17.FieldName = "SONRAKIDEPO"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 19
        Me.GridColumn17.Width = 111
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "Muhasebe Kodu"
        Me.GridColumn32.FieldName = "URTROTAMUHKOD"
        Me.GridColumn32.Name = "GridColumn32"
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Açıklama 1"
        Me.GridColumn34.FieldName = "SIPHARACIKLAMA1"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 12
        Me.GridColumn34.Width = 68
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Açıklama 2"
        Me.GridColumn35.FieldName = "SIPHARACIKLAMA2"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 14
        Me.GridColumn35.Width = 68
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Açıklama 3"
        Me.GridColumn36.FieldName = "SIPHARACIKLAMA3"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 13
        Me.GridColumn36.Width = 68
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Özel Kod"
        Me.GridColumn37.FieldName = "SIPHAROZKOD"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 15
        Me.GridColumn37.Width = 68
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "Teslim Alınan Miktar 2"
        Me.GridColumn38.DisplayFormat.FormatString = "n2"
        Me.GridColumn38.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn38.FieldName = "SIPHARTESMIKTAR2"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 8
        Me.GridColumn38.Width = 120
        '
        'pageGiris
        '
        Me.pageGiris.Appearance.PageClient.BackColor = System.Drawing.Color.White
        Me.pageGiris.Appearance.PageClient.Options.UseBackColor = True
        Me.pageGiris.AutoScroll = True
        Me.pageGiris.AutoScrollMinSize = New System.Drawing.Size(960, 0)
        Me.pageGiris.Controls.Add(Me.tblGirisAna)
        Me.pageGiris.ImageOptions.Image = CType(resources.GetObject("pageGiris.ImageOptions.Image"), System.Drawing.Image)
        Me.pageGiris.Name = "pageGiris"
        Me.pageGiris.Size = New System.Drawing.Size(1439, 810)
        Me.pageGiris.Text = "Giriş Kontrol"
        '
        'tblGirisAna
        '
        Me.tblGirisAna.ColumnCount = 1
        Me.tblGirisAna.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblGirisAna.Controls.Add(Me.tblGirisUst, 0, 0)
        Me.tblGirisAna.Controls.Add(Me.tblGirisAlt, 0, 1)
        Me.tblGirisAna.Controls.Add(Me.tblGirisOrta, 0, 2)
        Me.tblGirisAna.Controls.Add(Me.SimpleButton7, 0, 3)
        Me.tblGirisAna.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblGirisAna.Location = New System.Drawing.Point(0, 0)
        Me.tblGirisAna.MinimumSize = New System.Drawing.Size(960, 0)
        Me.tblGirisAna.Name = "tblGirisAna"
        Me.tblGirisAna.Padding = New System.Windows.Forms.Padding(8)
        Me.tblGirisAna.RowCount = 6
        Me.tblGirisAna.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.tblGirisAna.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 185.0!))
        Me.tblGirisAna.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.tblGirisAna.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 58.0!))
        Me.tblGirisAna.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.tblGirisAna.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblGirisAna.Size = New System.Drawing.Size(1439, 810)
        Me.tblGirisAna.TabIndex = 17
        '
        'tblGirisUst
        '
        Me.tblGirisUst.BackColor = System.Drawing.Color.White
        Me.tblGirisUst.ColumnCount = 5
        Me.tblGirisUst.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tblGirisUst.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblGirisUst.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tblGirisUst.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblGirisUst.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tblGirisUst.Controls.Add(Me.LabelControl3, 0, 0)
        Me.tblGirisUst.Controls.Add(Me.txtBarKod, 1, 0)
        Me.tblGirisUst.Controls.Add(Me.LabelControl2, 2, 0)
        Me.tblGirisUst.Controls.Add(Me.txtQrKod, 3, 0)
        Me.tblGirisUst.Controls.Add(Me.txtCarpan, 4, 0)
        Me.tblGirisUst.Controls.Add(Me.LabelControl1, 0, 1)
        Me.tblGirisUst.Controls.Add(Me.txtmiktar, 1, 1)
        Me.tblGirisUst.Controls.Add(Me.LabelControl29, 2, 1)
        Me.tblGirisUst.Controls.Add(Me.txtpartino, 3, 1)
        Me.tblGirisUst.Controls.Add(Me.LabelControl4, 0, 2)
        Me.tblGirisUst.Controls.Add(Me.txtMiktar2, 1, 2)
        Me.tblGirisUst.Controls.Add(Me.LabelControl5, 2, 2)
        Me.tblGirisUst.Controls.Add(Me.txtBirim2, 3, 2)
        Me.tblGirisUst.Controls.Add(Me.LabelControl6, 0, 3)
        Me.tblGirisUst.Controls.Add(Me.txtGelenMiktar, 1, 3)
        Me.tblGirisUst.Controls.Add(Me.LabelControl30, 2, 3)
        Me.tblGirisUst.Controls.Add(Me.txtGelenMiktar2, 3, 3)
        Me.tblGirisUst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblGirisUst.Location = New System.Drawing.Point(10, 11)
        Me.tblGirisUst.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tblGirisUst.Name = "tblGirisUst"
        Me.tblGirisUst.Padding = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.tblGirisUst.RowCount = 4
        Me.tblGirisUst.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblGirisUst.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblGirisUst.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblGirisUst.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblGirisUst.Size = New System.Drawing.Size(1419, 154)
        Me.tblGirisUst.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 13.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl3.Location = New System.Drawing.Point(8, 7)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LabelControl3.Size = New System.Drawing.Size(106, 30)
        Me.LabelControl3.TabIndex = 11
        Me.LabelControl3.Text = "Barkod"
        '
        'txtBarKod
        '
        Me.txtBarKod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBarKod.Enabled = False
        Me.txtBarKod.EnterMoveNextControl = True
        Me.txtBarKod.Location = New System.Drawing.Point(118, 7)
        Me.txtBarKod.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtBarKod.Name = "txtBarKod"
        Me.txtBarKod.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtBarKod.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 15.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarKod.Properties.Appearance.Options.UseBackColor = True
        Me.txtBarKod.Properties.Appearance.Options.UseFont = True
        Me.txtBarKod.Properties.AutoHeight = False
        Me.txtBarKod.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtBarKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Enter Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtBarKod.Properties.NullValuePrompt = "Lütfen Barkod,Tedarkçi Kodu veya Stok Cinsini Buraya Okutunuz / Yazınız .... "
        Me.txtBarKod.Size = New System.Drawing.Size(562, 30)
        Me.txtBarKod.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 13.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl2.Location = New System.Drawing.Point(684, 7)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LabelControl2.Size = New System.Drawing.Size(106, 30)
        Me.LabelControl2.TabIndex = 11
        Me.LabelControl2.Text = "QR Kod"
        '
        'txtQrKod
        '
        Me.txtQrKod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtQrKod.Enabled = False
        Me.txtQrKod.EnterMoveNextControl = True
        Me.txtQrKod.Location = New System.Drawing.Point(794, 7)
        Me.txtQrKod.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtQrKod.Name = "txtQrKod"
        Me.txtQrKod.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtQrKod.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 15.0!, System.Drawing.FontStyle.Bold)
        Me.txtQrKod.Properties.Appearance.Options.UseBackColor = True
        Me.txtQrKod.Properties.Appearance.Options.UseFont = True
        InitializeQuantitiesAndVisualCheck()
        InitializeDimensionsCertificateAndStatus()
        InitializeStockAndReceivedList()
        InitializeSupplierAndWaybill()
        InitializeWaybillLayoutAndForm()
    End Sub
End Class
