Partial Class form_beranda
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(Global.Penjualanretail_lorvetor.WaitForm1), True, True)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_beranda))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.barnamauser = New DevExpress.XtraBars.BarHeaderItem()
        Me.btngroupbarang = New DevExpress.XtraBars.BarButtonItem()
        Me.btnpelanggan = New DevExpress.XtraBars.BarButtonItem()
        Me.btnsupplier = New DevExpress.XtraBars.BarButtonItem()
        Me.btnsales = New DevExpress.XtraBars.BarButtonItem()
        Me.btnbarang = New DevExpress.XtraBars.BarButtonItem()
        Me.btnbarangmasuk = New DevExpress.XtraBars.BarButtonItem()
        Me.btnbarangkeluar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnreturbarang = New DevExpress.XtraBars.BarButtonItem()
        Me.btnlapbarangkeluar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnlapnota = New DevExpress.XtraBars.BarButtonItem()
        Me.btnlapcustomertahunan = New DevExpress.XtraBars.BarButtonItem()
        Me.btnlapsalestahunan = New DevExpress.XtraBars.BarButtonItem()
        Me.btnlappiutangpelanggan = New DevExpress.XtraBars.BarButtonItem()
        Me.btncompany = New DevExpress.XtraBars.BarButtonItem()
        Me.btnuser = New DevExpress.XtraBars.BarButtonItem()
        Me.btnlapsuppliertahunan = New DevExpress.XtraBars.BarButtonItem()
        Me.btnlapbarangmasuk = New DevExpress.XtraBars.BarButtonItem()
        Me.btnlapreturbarang = New DevExpress.XtraBars.BarButtonItem()
        Me.btnlapkartustok = New DevExpress.XtraBars.BarButtonItem()
        Me.btnlapbarangtahunan = New DevExpress.XtraBars.BarButtonItem()
        Me.btnlapbarangmasuktahunan = New DevExpress.XtraBars.BarButtonItem()
        Me.btnsetnotransaksi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnmenu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btntransferproduk = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.v = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage5 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage6 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage4 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabSupplier = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.nama_supplier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabProduk = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel37 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel38 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GridControl24 = New DevExpress.XtraGrid.GridControl()
        Me.GridView36 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn184 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn185 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn186 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn187 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn188 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn189 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn190 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn191 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabCustomer = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.tabPembelian = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn153 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn154 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn161 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn162 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn163 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.tabPoPembelian = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DateEdit5 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit6 = New DevExpress.XtraEditors.DateEdit()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabreturpembelian = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.GridControl5 = New DevExpress.XtraGrid.GridControl()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn171 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DateEdit7 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit8 = New DevExpress.XtraEditors.DateEdit()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.tabhutang = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.GridControl6 = New DevExpress.XtraGrid.GridControl()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn164 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn165 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn166 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn167 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn168 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn169 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn170 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DateEdit9 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit10 = New DevExpress.XtraEditors.DateEdit()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel64 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.tabPembayaranPiutang = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DateEdit11 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit12 = New DevExpress.XtraEditors.DateEdit()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RadioLunas = New System.Windows.Forms.RadioButton()
        Me.rbsemuastatus = New System.Windows.Forms.RadioButton()
        Me.rbblmlunaspiutang = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.searchcustomerpiutang = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.SearchLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.rbpercustpiutang = New System.Windows.Forms.RadioButton()
        Me.rbsemuacustpiutang = New System.Windows.Forms.RadioButton()
        Me.GridControl7 = New DevExpress.XtraGrid.GridControl()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn70 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn71 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabpencarianprodukdidisplay = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.GridControl22 = New DevExpress.XtraGrid.GridControl()
        Me.GridView31 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn172 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn173 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn174 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn175 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn176 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TableLayoutPanel34 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.SearchLookUpEdit3 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.SearchLookUpEdit3View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SearchLookUpEdit4 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView32 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.tabPencarianProdukdiEtalase = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel35 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.GridControl23 = New DevExpress.XtraGrid.GridControl()
        Me.GridView33 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn177 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn178 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn179 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn182 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn183 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn180 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn181 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TableLayoutPanel36 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.SearchLookUpEdit5 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView34 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SearchLookUpEdit6 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView35 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.DateEdit3 = New DevExpress.XtraEditors.DateEdit()
        Me.tabPromo = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.GridControl8 = New DevExpress.XtraGrid.GridControl()
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabPembayaran = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.GridControl9 = New DevExpress.XtraGrid.GridControl()
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn46 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn47 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn48 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn49 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn50 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn51 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn52 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn53 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn54 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DateEdit4 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit13 = New DevExpress.XtraEditors.DateEdit()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Tabpenjualan = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel()
        Me.GridControl10 = New DevExpress.XtraGrid.GridControl()
        Me.GridView10 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn72 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colno = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn55 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn56 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn73 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn74 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TableLayoutPanel19 = New System.Windows.Forms.TableLayoutPanel()
        Me.DateEdit14 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit15 = New DevExpress.XtraEditors.DateEdit()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel24 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Tabreturpenjualan = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel20 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.GridControl11 = New DevExpress.XtraGrid.GridControl()
        Me.GridView11 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn58 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn59 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn60 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn61 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TableLayoutPanel21 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DateEdit16 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit17 = New DevExpress.XtraEditors.DateEdit()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.tabStokOpname = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel22 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel23 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.rbrusak = New System.Windows.Forms.RadioButton()
        Me.rbhilang = New System.Windows.Forms.RadioButton()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.GridControl12 = New DevExpress.XtraGrid.GridControl()
        Me.GridView12 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn62 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn63 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn64 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn69 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn65 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn66 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn67 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn68 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabSupplier.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabProduk.SuspendLayout()
        Me.TableLayoutPanel37.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel38.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView36, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCustomer.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPembelian.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPoPembelian.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.DateEdit5.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit6.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabreturpembelian.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel9.SuspendLayout()
        CType(Me.DateEdit7.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit8.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabhutang.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel11.SuspendLayout()
        CType(Me.DateEdit9.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit10.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel64.SuspendLayout()
        Me.tabPembayaranPiutang.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        CType(Me.DateEdit11.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit12.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.searchcustomerpiutang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabpencarianprodukdidisplay.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.GridControl22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel34.SuspendLayout()
        CType(Me.SearchLookUpEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookUpEdit3View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookUpEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.tabPencarianProdukdiEtalase.SuspendLayout()
        Me.TableLayoutPanel35.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.GridControl23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView33, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel36.SuspendLayout()
        CType(Me.SearchLookUpEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookUpEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit3.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPromo.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        CType(Me.GridControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPembayaran.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        CType(Me.GridControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel16.SuspendLayout()
        CType(Me.DateEdit4.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit13.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel17.SuspendLayout()
        Me.Tabpenjualan.SuspendLayout()
        Me.TableLayoutPanel18.SuspendLayout()
        CType(Me.GridControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel19.SuspendLayout()
        CType(Me.DateEdit14.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit15.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel24.SuspendLayout()
        Me.Tabreturpenjualan.SuspendLayout()
        Me.TableLayoutPanel20.SuspendLayout()
        CType(Me.GridControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel21.SuspendLayout()
        CType(Me.DateEdit16.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit17.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabStokOpname.SuspendLayout()
        Me.TableLayoutPanel22.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.TableLayoutPanel23.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.GridControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplashScreenManager1
        '
        SplashScreenManager1.ClosingDelay = 500
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AutoHideEmptyItems = True
        Me.RibbonControl1.CaptionBarItemLinks.Add(Me.barnamauser)
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barnamauser, Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.btngroupbarang, Me.btnpelanggan, Me.btnsupplier, Me.btnsales, Me.btnbarang, Me.btnbarangmasuk, Me.btnbarangkeluar, Me.btnreturbarang, Me.btnlapbarangkeluar, Me.btnlapnota, Me.btnlapcustomertahunan, Me.btnlapsalestahunan, Me.btnlappiutangpelanggan, Me.btncompany, Me.btnuser, Me.btnlapsuppliertahunan, Me.btnlapbarangmasuk, Me.btnlapreturbarang, Me.btnlapkartustok, Me.btnlapbarangtahunan, Me.btnlapbarangmasuktahunan, Me.btnsetnotransaksi, Me.btnmenu, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarButtonItem10, Me.BarButtonItem11, Me.BarButtonItem1, Me.btntransferproduk, Me.BarButtonItem14, Me.v, Me.BarButtonItem16, Me.BarButtonItem13, Me.BarButtonItem15, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.BarButtonItem20, Me.BarButtonItem12})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RibbonControl1.MaxItemId = 55
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage2, Me.RibbonPage5, Me.RibbonPage6, Me.RibbonPage3, Me.RibbonPage4})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.Size = New System.Drawing.Size(1350, 195)
        '
        'barnamauser
        '
        Me.barnamauser.Caption = "BarHeaderItem1"
        Me.barnamauser.Id = 8
        Me.barnamauser.ImageOptions.Image = CType(resources.GetObject("barnamauser.ImageOptions.Image"), System.Drawing.Image)
        Me.barnamauser.Name = "barnamauser"
        '
        'btngroupbarang
        '
        Me.btngroupbarang.Caption = "Kategori"
        Me.btngroupbarang.Id = 1
        Me.btngroupbarang.ImageOptions.Image = CType(resources.GetObject("btngroupbarang.ImageOptions.Image"), System.Drawing.Image)
        Me.btngroupbarang.Name = "btngroupbarang"
        Me.btngroupbarang.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnpelanggan
        '
        Me.btnpelanggan.Caption = "Pelanggan"
        Me.btnpelanggan.Id = 2
        Me.btnpelanggan.ImageOptions.Image = CType(resources.GetObject("btnpelanggan.ImageOptions.Image"), System.Drawing.Image)
        Me.btnpelanggan.Name = "btnpelanggan"
        Me.btnpelanggan.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnsupplier
        '
        Me.btnsupplier.Caption = "Barcode"
        Me.btnsupplier.Id = 3
        Me.btnsupplier.ImageOptions.Image = My.Resources.Resources.barcode_product
        Me.btnsupplier.Name = "btnsupplier"
        Me.btnsupplier.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnsales
        '
        Me.btnsales.Caption = "Promo"
        Me.btnsales.Id = 4
        Me.btnsales.ImageOptions.Image = My.Resources.Resources.promo
        Me.btnsales.Name = "btnsales"
        Me.btnsales.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnbarang
        '
        Me.btnbarang.Caption = "Produk"
        Me.btnbarang.Id = 5
        Me.btnbarang.ImageOptions.Image = CType(resources.GetObject("btnbarang.ImageOptions.Image"), System.Drawing.Image)
        Me.btnbarang.Name = "btnbarang"
        Me.btnbarang.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnbarangmasuk
        '
        Me.btnbarangmasuk.Caption = "Daftar PO Pembelian"
        Me.btnbarangmasuk.Id = 6
        Me.btnbarangmasuk.ImageOptions.Image = CType(resources.GetObject("btnbarangmasuk.ImageOptions.Image"), System.Drawing.Image)
        Me.btnbarangmasuk.Name = "btnbarangmasuk"
        Me.btnbarangmasuk.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnbarangkeluar
        '
        Me.btnbarangkeluar.Caption = "Daftar Pembelian"
        Me.btnbarangkeluar.Id = 7
        Me.btnbarangkeluar.ImageOptions.Image = CType(resources.GetObject("btnbarangkeluar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnbarangkeluar.Name = "btnbarangkeluar"
        Me.btnbarangkeluar.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnreturbarang
        '
        Me.btnreturbarang.Caption = "Retur Pembelian"
        Me.btnreturbarang.Id = 10
        Me.btnreturbarang.ImageOptions.Image = CType(resources.GetObject("btnreturbarang.ImageOptions.Image"), System.Drawing.Image)
        Me.btnreturbarang.Name = "btnreturbarang"
        Me.btnreturbarang.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnlapbarangkeluar
        '
        Me.btnlapbarangkeluar.Caption = "Barang Keluar"
        Me.btnlapbarangkeluar.Id = 13
        Me.btnlapbarangkeluar.ImageOptions.Image = CType(resources.GetObject("btnlapbarangkeluar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnlapbarangkeluar.Name = "btnlapbarangkeluar"
        Me.btnlapbarangkeluar.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnlapnota
        '
        Me.btnlapnota.Caption = "Nota"
        Me.btnlapnota.Id = 14
        Me.btnlapnota.ImageOptions.Image = CType(resources.GetObject("btnlapnota.ImageOptions.Image"), System.Drawing.Image)
        Me.btnlapnota.Name = "btnlapnota"
        Me.btnlapnota.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnlapcustomertahunan
        '
        Me.btnlapcustomertahunan.Caption = "Customer Tahunan"
        Me.btnlapcustomertahunan.Id = 15
        Me.btnlapcustomertahunan.ImageOptions.Image = CType(resources.GetObject("btnlapcustomertahunan.ImageOptions.Image"), System.Drawing.Image)
        Me.btnlapcustomertahunan.Name = "btnlapcustomertahunan"
        Me.btnlapcustomertahunan.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnlapsalestahunan
        '
        Me.btnlapsalestahunan.Caption = "Sales Tahunan"
        Me.btnlapsalestahunan.Id = 16
        Me.btnlapsalestahunan.ImageOptions.Image = CType(resources.GetObject("btnlapsalestahunan.ImageOptions.Image"), System.Drawing.Image)
        Me.btnlapsalestahunan.Name = "btnlapsalestahunan"
        Me.btnlapsalestahunan.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnlappiutangpelanggan
        '
        Me.btnlappiutangpelanggan.Caption = "Penjualan"
        Me.btnlappiutangpelanggan.Id = 17
        Me.btnlappiutangpelanggan.ImageOptions.Image = CType(resources.GetObject("btnlappiutangpelanggan.ImageOptions.Image"), System.Drawing.Image)
        Me.btnlappiutangpelanggan.Name = "btnlappiutangpelanggan"
        Me.btnlappiutangpelanggan.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btncompany
        '
        Me.btncompany.Caption = "Company"
        Me.btncompany.Id = 18
        Me.btncompany.ImageOptions.Image = CType(resources.GetObject("btncompany.ImageOptions.Image"), System.Drawing.Image)
        Me.btncompany.Name = "btncompany"
        Me.btncompany.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnuser
        '
        Me.btnuser.Caption = "User"
        Me.btnuser.Id = 19
        Me.btnuser.ImageOptions.Image = CType(resources.GetObject("btnuser.ImageOptions.Image"), System.Drawing.Image)
        Me.btnuser.Name = "btnuser"
        Me.btnuser.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnlapsuppliertahunan
        '
        Me.btnlapsuppliertahunan.Caption = "Supplier Tahunan"
        Me.btnlapsuppliertahunan.Id = 20
        Me.btnlapsuppliertahunan.ImageOptions.Image = My.Resources.Resources.business_report
        Me.btnlapsuppliertahunan.Name = "btnlapsuppliertahunan"
        Me.btnlapsuppliertahunan.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnlapbarangmasuk
        '
        Me.btnlapbarangmasuk.Caption = "PreOrder Pembelian"
        Me.btnlapbarangmasuk.Id = 21
        Me.btnlapbarangmasuk.ImageOptions.Image = My.Resources.Resources.seo_report
        Me.btnlapbarangmasuk.Name = "btnlapbarangmasuk"
        Me.btnlapbarangmasuk.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnlapreturbarang
        '
        Me.btnlapreturbarang.Caption = "Pembelian"
        Me.btnlapreturbarang.Id = 22
        Me.btnlapreturbarang.ImageOptions.Image = My.Resources.Resources.return__3_
        Me.btnlapreturbarang.Name = "btnlapreturbarang"
        Me.btnlapreturbarang.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnlapkartustok
        '
        Me.btnlapkartustok.Caption = "Kartu Stok"
        Me.btnlapkartustok.Id = 23
        Me.btnlapkartustok.ImageOptions.Image = My.Resources.Resources.sale_report__3_
        Me.btnlapkartustok.Name = "btnlapkartustok"
        Me.btnlapkartustok.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnlapbarangtahunan
        '
        Me.btnlapbarangtahunan.Caption = "Barang Tahunan"
        Me.btnlapbarangtahunan.Id = 24
        Me.btnlapbarangtahunan.ImageOptions.Image = My.Resources.Resources.report__3_
        Me.btnlapbarangtahunan.Name = "btnlapbarangtahunan"
        Me.btnlapbarangtahunan.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnlapbarangmasuktahunan
        '
        Me.btnlapbarangmasuktahunan.Caption = "Barang Masuk Tahunan"
        Me.btnlapbarangmasuktahunan.Id = 25
        Me.btnlapbarangmasuktahunan.ImageOptions.Image = My.Resources.Resources.report__3_
        Me.btnlapbarangmasuktahunan.Name = "btnlapbarangmasuktahunan"
        Me.btnlapbarangmasuktahunan.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnsetnotransaksi
        '
        Me.btnsetnotransaksi.Caption = "Set No Transaksi"
        Me.btnsetnotransaksi.Id = 26
        Me.btnsetnotransaksi.ImageOptions.Image = My.Resources.Resources.note
        Me.btnsetnotransaksi.Name = "btnsetnotransaksi"
        Me.btnsetnotransaksi.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnmenu
        '
        Me.btnmenu.Caption = "Menu"
        Me.btnmenu.Id = 29
        Me.btnmenu.ImageOptions.Image = My.Resources.Resources.web
        Me.btnmenu.Name = "btnmenu"
        Me.btnmenu.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Hutang"
        Me.BarButtonItem2.Id = 31
        Me.BarButtonItem2.ImageOptions.Image = My.Resources.Resources.money_transfer
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Supplier"
        Me.BarButtonItem3.Id = 32
        Me.BarButtonItem3.ImageOptions.Image = My.Resources.Resources.supplier__1_
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Customer"
        Me.BarButtonItem4.Id = 33
        Me.BarButtonItem4.ImageOptions.Image = My.Resources.Resources.customer__2_
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.BarButtonItem4.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Pegawai"
        Me.BarButtonItem5.Id = 34
        Me.BarButtonItem5.ImageOptions.Image = My.Resources.Resources.team__1_
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarButtonItem5.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Satuan"
        Me.BarButtonItem6.Id = 35
        Me.BarButtonItem6.ImageOptions.Image = My.Resources.Resources.categories
        Me.BarButtonItem6.Name = "BarButtonItem6"
        Me.BarButtonItem6.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Kota"
        Me.BarButtonItem7.Id = 36
        Me.BarButtonItem7.ImageOptions.Image = My.Resources.Resources.apartment
        Me.BarButtonItem7.Name = "BarButtonItem7"
        Me.BarButtonItem7.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Outlet"
        Me.BarButtonItem8.Id = 37
        Me.BarButtonItem8.ImageOptions.Image = My.Resources.Resources.shop
        Me.BarButtonItem8.Name = "BarButtonItem8"
        Me.BarButtonItem8.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Gudang"
        Me.BarButtonItem9.Id = 38
        Me.BarButtonItem9.ImageOptions.Image = My.Resources.Resources.warehouse
        Me.BarButtonItem9.Name = "BarButtonItem9"
        Me.BarButtonItem9.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Etalase"
        Me.BarButtonItem10.Id = 39
        Me.BarButtonItem10.ImageOptions.Image = My.Resources.Resources._24_hours
        Me.BarButtonItem10.Name = "BarButtonItem10"
        Me.BarButtonItem10.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Akun"
        Me.BarButtonItem11.Id = 40
        Me.BarButtonItem11.ImageOptions.Image = My.Resources.Resources.team__1_
        Me.BarButtonItem11.Name = "BarButtonItem11"
        Me.BarButtonItem11.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Atur Produk Expired"
        Me.BarButtonItem1.Id = 41
        Me.BarButtonItem1.ImageOptions.Image = My.Resources.Resources.expired
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btntransferproduk
        '
        Me.btntransferproduk.Caption = "Transfer Produk"
        Me.btntransferproduk.Id = 43
        Me.btntransferproduk.ImageOptions.Image = My.Resources.Resources.buying
        Me.btntransferproduk.Name = "btntransferproduk"
        Me.btntransferproduk.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btntransferproduk.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Pencarian Produk di etalase"
        Me.BarButtonItem14.Id = 44
        Me.BarButtonItem14.ImageOptions.Image = My.Resources.Resources.basket
        Me.BarButtonItem14.Name = "BarButtonItem14"
        Me.BarButtonItem14.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'v
        '
        Me.v.Caption = "Pencarian Produk di Display"
        Me.v.Id = 45
        Me.v.ImageOptions.Image = My.Resources.Resources.product
        Me.v.Name = "v"
        Me.v.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "Stok Opname"
        Me.BarButtonItem16.Id = 46
        Me.BarButtonItem16.ImageOptions.Image = My.Resources.Resources.stock
        Me.BarButtonItem16.Name = "BarButtonItem16"
        Me.BarButtonItem16.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "History Pembayaran"
        Me.BarButtonItem13.Id = 47
        Me.BarButtonItem13.ImageOptions.Image = My.Resources.Resources.history
        Me.BarButtonItem13.Name = "BarButtonItem13"
        Me.BarButtonItem13.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Daftar Penjualan"
        Me.BarButtonItem15.Id = 48
        Me.BarButtonItem15.ImageOptions.Image = My.Resources.Resources.acquisition
        Me.BarButtonItem15.Name = "BarButtonItem15"
        Me.BarButtonItem15.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Caption = "Retur Penjualan"
        Me.BarButtonItem17.Id = 49
        Me.BarButtonItem17.ImageOptions.Image = My.Resources.Resources.exchange
        Me.BarButtonItem17.Name = "BarButtonItem17"
        Me.BarButtonItem17.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "Pembayaran Piutang"
        Me.BarButtonItem18.Id = 50
        Me.BarButtonItem18.ImageOptions.Image = My.Resources.Resources.credit_card_payment
        Me.BarButtonItem18.Name = "BarButtonItem18"
        Me.BarButtonItem18.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "Closing Kasir"
        Me.BarButtonItem19.Id = 51
        Me.BarButtonItem19.ImageOptions.Image = My.Resources.Resources.closed
        Me.BarButtonItem19.Name = "BarButtonItem19"
        Me.BarButtonItem19.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Caption = "Produk"
        Me.BarButtonItem20.Id = 52
        Me.BarButtonItem20.ImageOptions.Image = My.Resources.Resources.product
        Me.BarButtonItem20.Name = "BarButtonItem20"
        Me.BarButtonItem20.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Produk di Gudang Penerimaan"
        Me.BarButtonItem12.Id = 54
        Me.BarButtonItem12.ImageOptions.Image = My.Resources.Resources.warehouse1
        Me.BarButtonItem12.Name = "BarButtonItem12"
        Me.BarButtonItem12.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup7, Me.RibbonPageGroup8, Me.RibbonPageGroup9})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Master Data"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnbarang)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnsales)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Data Produk"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
