#pragma warning disable 1591

namespace RepartosNet {
    /// <summary>
    /// GB
    /// </summary>
    internal class GB {
        
        public static string DBformat = ".nsd";
        
        public static string _direc = string.Empty;
        
        public static string _comun = string.Empty;
        
        public static string _direx = string.Empty;
        
        public static string _namem = string.Empty;
        
        public static int _doit = 0;
        
        /// <summary>
        /// Gets or sets the message error.
        /// </summary>
        /// <value>
        /// The message error.
        /// </value>
        public static string MsgError {
            get;
            set;
        }
        
        public static string MsgError2 {
            get;
            set;
        }
        
        public static int MsgAnswer {
            get;
            set;
        }
        
        public static string Direc {
            get {
                return _direc;
            }
            set {
                _direc = value;
            }
        }
        
        public static string Direx {
            get {
                return _direx;
            }
            set {
                _direx = value;
            }
        }
        
        public static string Namem {
            get {
                return _namem;
            }
            set {
                _namem = value;
            }
        }
        
        public static string Comun {
            get {
                return _comun;
            }
            set {
                _comun = value;
            }
        }
        
        public static int Doit {
            get {
                return _doit;
            }
            set {
                _doit = value;
            }
        }
        
        public static string LicenciaZalterio {
            get;
            set;
        }
    }
}

namespace PubliWeb {
    using System;
    
    
    public class BaseDB {
        
        public string codigo = "";
        
        public string direcpb = "";
        
        public string namempb = "";
        
        public WelraNex.NSFile webAR = new WelraNex.NSFile();
        
        public WelraNex.NSFile ArtiC = new WelraNex.NSFile();
        
        private static string direc1 = "";
        
        private static string namem1 = "";
        
        public static string direx = "";
        
        public static string comun = "";
        
        public void LeerEmpresa() {
            NSGUTIL.Util util = new NSGUTIL.Util();
            short opcion = 0;
            util.LocalizaEMpresa(ref opcion, ref direc1, ref direx, ref comun, ref namem1);
            global::RepartosNet.GB.Direc = direc1;
            global::RepartosNet.GB.Namem = namem1;
        }
        
        public void AbrirTablas() {
            string fichero = global::RepartosNet.GB.Direc + "\\webar" + comun + global::RepartosNet.GB.DBformat;
            string directorio = global::RepartosNet.GB.Direc;
            webAR.OpenFile(ref fichero, ref directorio);
            fichero = global::RepartosNet.GB.Direc + "\\artic" + comun + global::RepartosNet.GB.DBformat;
            directorio = global::RepartosNet.GB.Direc;
            ArtiC.OpenFile(ref fichero, ref directorio);
        }
        
        public void CerraTAblas() {
            webAR.CloseDB();
            ArtiC.CloseDB();
        }
        
        public void SaveWeb(bool PublicoartiC) {
            if (string.IsNullOrEmpty(codigo)) {
                return;
            }
            AbrirTablas();
            webAR.Filter("codigo = " + codigo);
            if (webAR.RecordCount > 0) {
                webAR.Edit();
            } else {
                webAR.AddNew();
                object campoCodigo = "codigo";
                object valorCodigo = codigo;
                webAR.set_Fields(ref campoCodigo, ref valorCodigo);
            }
            object campo = "publicar";
            object valor = PublicoartiC ? "S" : "";
            webAR.set_Fields(ref campo, ref valor);
            webAR.Update();
            CerraTAblas();
        }
    }
}

namespace PubliWeb {
    using System;
    using System.Diagnostics;
    using System.Windows;
    using System.Windows.Automation;
    using System.Windows.Controls;
    using System.Windows.Controls.Primitives;
    using System.Windows.Ink;
    using System.Windows.Input;
    using System.Windows.Markup;
    using System.Windows.Media.Animation;
    using System.Windows.Media.Effects;
    using System.Windows.Media.Media3D;
    using System.Windows.Media.TextFormatting;
    using System.Windows.Shell;
    
    
    /// <summary>
    /// MainWindow
    /// </summary>
    public class MainWindow : System.Windows.Window, System.Windows.Markup.IComponentConnector {
        
        
        #line 24 "..\..\MainWindow.xaml"
        internal PubliWeb.MainWindow Principal;
        
        #line default
        #line hidden
        
        
        #line 25 "..\..\MainWindow.xaml"
        internal System.Windows.Controls.Grid ColumnMenu;
        
        #line default
        #line hidden
        
        
        #line 38 "..\..\MainWindow.xaml"
        internal System.Windows.Controls.Label Etiweb;
        
        #line default
        #line hidden
        
        
        #line 53 "..\..\MainWindow.xaml"
        internal System.Windows.Controls.TextBlock NameEmp;
        
        #line default
        #line hidden
        
        
        #line 117 "..\..\MainWindow.xaml"
        internal System.Windows.Controls.ListBoxItem opcionweb;
        
        #line default
        #line hidden
        
        
        #line 121 "..\..\MainWindow.xaml"
        internal System.Windows.Controls.ListBoxItem ArticAdmitidos;
        
        #line default
        #line hidden
        
        
        #line 127 "..\..\MainWindow.xaml"
        internal System.Windows.Controls.ListBoxItem Salir;
        
        #line default
        #line hidden
        
        
        #line 134 "..\..\MainWindow.xaml"
        internal System.Windows.Controls.Frame Frame;
        
        #line default
        #line hidden
        
        private bool _contentLoaded;
        
        private BaseDB bd = new BaseDB();
        
        private void ArticAdmitidos_click(object sender, RoutedEventArgs e) {
            Frame.Navigate(new Page1());
        }
        
        private void Principal_Inicializado(object sender, EventArgs e) {
            BaseDB baseDatos = new BaseDB();
            baseDatos.LeerEmpresa();
            NameEmp.Text = global::RepartosNet.GB.Namem;
            Frame.Navigate(new Page2());
        }
        
        private void Salir_Selected(object sender, RoutedEventArgs e) {
            Close();
        }
        
        private void Opcionweb_Selected(object sender, RoutedEventArgs e) {
            Frame.Navigate(new Page2());
        }
        
        private void Principal_PreviewKeyDown(object sender, KeyEventArgs e) {
            if (e.Key == Key.Escape) {
                Application.Current.Shutdown();
            }
        }

        /// <summary>
        /// InitializeComponent
        /// </summary>
        [System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [System.CodeDom.Compiler.GeneratedCodeAttribute("PresentationBuildTasks", "4.0.0.0")]
        public void InitializeComponent() {
            if (_contentLoaded) {
                return;
            }
            _contentLoaded = true;
            System.Uri resourceLocater = new System.Uri("/PubliWeb;component/mainwindow.xaml", System.UriKind.Relative);
            
            #line 1 "..\..\MainWindow.xaml"
            System.Windows.Application.LoadComponent(this, resourceLocater);
            
            #line default
            #line hidden
        }
        
        [System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [System.CodeDom.Compiler.GeneratedCodeAttribute("PresentationBuildTasks", "4.0.0.0")]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        void System.Windows.Markup.IComponentConnector.Connect(int connectionId, object target) {
            switch (connectionId)
            {
            case 1:
            this.Principal = ((PubliWeb.MainWindow)(target));
            
            #line 23 "..\..\MainWindow.xaml"
            this.Principal.Initialized += new System.EventHandler(this.Principal_Inicializado);
            
            #line default
            #line hidden
            
            #line 23 "..\..\MainWindow.xaml"
            this.Principal.PreviewKeyDown += new System.Windows.Input.KeyEventHandler(this.Principal_PreviewKeyDown);
            
            #line default
            #line hidden
            return;
            case 2:
            this.ColumnMenu = ((System.Windows.Controls.Grid)(target));
            return;
            case 3:
            this.Etiweb = ((System.Windows.Controls.Label)(target));
            return;
            case 4:
            this.NameEmp = ((System.Windows.Controls.TextBlock)(target));
            return;
            case 5:
            this.opcionweb = ((System.Windows.Controls.ListBoxItem)(target));
            
            #line 117 "..\..\MainWindow.xaml"
            this.opcionweb.Selected += new System.Windows.RoutedEventHandler(this.Opcionweb_Selected);
            
            #line default
            #line hidden
            return;
            case 6:
            this.ArticAdmitidos = ((System.Windows.Controls.ListBoxItem)(target));
            
            #line 121 "..\..\MainWindow.xaml"
            this.ArticAdmitidos.Selected += new System.Windows.RoutedEventHandler(this.ArticAdmitidos_click);
            
            #line default
            #line hidden
            return;
            case 7:
            this.Salir = ((System.Windows.Controls.ListBoxItem)(target));
            
            #line 127 "..\..\MainWindow.xaml"
            this.Salir.Selected += new System.Windows.RoutedEventHandler(this.Salir_Selected);
            
            #line default
            #line hidden
            return;
            case 8:
            this.Frame = ((System.Windows.Controls.Frame)(target));
            return;
            }
            this._contentLoaded = true;
        }
    }
}

namespace PubliWeb {
    using System;
    using System.Diagnostics;
    using System.Runtime.CompilerServices;
    using System.Windows;
    using System.Windows.Automation;
    using System.Windows.Controls;
    using System.Windows.Controls.Primitives;
    using System.Windows.Ink;
    using System.Windows.Input;
    using System.Windows.Markup;
    using System.Windows.Media.Animation;
    using System.Windows.Media.Effects;
    using System.Windows.Media.Media3D;
    using System.Windows.Media.TextFormatting;
    
    
    /// <summary>
    /// Page2
    /// </summary>
    public class Page2 : System.Windows.Controls.Page, System.Windows.Markup.IComponentConnector {
        
        
        #line 18 "..\..\..\Page2.xaml"
        internal PubliWeb.Page2 Frm_Publicar;
        
        #line default
        #line hidden
        
        
        #line 52 "..\..\..\Page2.xaml"
        internal System.Windows.Controls.Label LblCod;
        
        #line default
        #line hidden
        
        
        #line 77 "..\..\..\Page2.xaml"
        internal System.Windows.Controls.TextBlock LblDes;
        
        #line default
        #line hidden
        
        
        #line 237 "..\..\..\Page2.xaml"
        internal System.Windows.Controls.Primitives.ToggleButton OptsiWeb;
        
        #line default
        #line hidden
        
        private bool _contentLoaded;
        
        private BaseDB bd = new BaseDB();
        
        public Page2() {
            InitializeComponent();
        }
        
        private void FinalizarFrm(object sender, RoutedEventArgs e) {
            bool publicar = OptsiWeb.IsChecked == true;
            BaseDB baseDatos = new BaseDB();
            baseDatos.codigo = bd.codigo;
            baseDatos.SaveWeb(publicar);
        }
        
        private void LeerComand() {
            string[] args = Environment.GetCommandLineArgs();
            if (args.Length < 2) {
                bd.codigo = "";
            } else {
                bd.LeerEmpresa();
                bd.AbrirTablas();
                bd.codigo = args[1];
                bd.ArtiC.Filter("codigo del articulo = " + bd.codigo);
                bd.ArtiC.MoveFirst();
                if (bd.ArtiC.RecordCount > 0) {
                    object campo = "codigo del articulo";
                    LblCod.Content = bd.ArtiC.get_Fields(ref campo);
                    campo = "descripcion";
                    LblDes.Text = (dynamic)bd.ArtiC.get_Fields(ref campo);
                    bd.webAR.Filter("codigo = " + bd.codigo);
                    bd.webAR.MoveFirst();
                    if (bd.webAR.RecordCount > 0) {
                        campo = "publicar";
                        if ((dynamic)bd.webAR.get_Fields(ref campo) == "S") {
                            OptsiWeb.IsChecked = true;
                        }
                    }
                }
                bd.CerraTAblas();
            }
        }
        
        private void Form_Inicializar(object sender, EventArgs e) {
            LeerComand();
        }
        
        private void bot_Publicar_No(object sender, RoutedEventArgs e) {
            bd.SaveWeb(false);
        }
        
        private void bot_Publicar_Si(object sender, RoutedEventArgs e) {
            bd.SaveWeb(true);
        }
        
        private void OptsiWeb_Click(object sender, RoutedEventArgs e) {
            bd.SaveWeb(OptsiWeb.IsChecked == true);
        }
        
        private void Frm_Publicar_PreviewKeyDown(object sender, KeyEventArgs e) {
            if (e.Key == Key.Escape) {
                Application.Current.Shutdown();
            }
        }

        /// <summary>
        /// InitializeComponent
        /// </summary>
        [System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [System.CodeDom.Compiler.GeneratedCodeAttribute("PresentationBuildTasks", "4.0.0.0")]
        public void InitializeComponent() {
            if (_contentLoaded) {
                return;
            }
            _contentLoaded = true;
            System.Uri resourceLocater = new System.Uri("/PubliWeb;component/page2.xaml", System.UriKind.Relative);
            
            #line 1 "..\..\..\Page2.xaml"
            System.Windows.Application.LoadComponent(this, resourceLocater);
            
            #line default
            #line hidden
        }
        
        [System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [System.CodeDom.Compiler.GeneratedCodeAttribute("PresentationBuildTasks", "4.0.0.0")]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
        void System.Windows.Markup.IComponentConnector.Connect(int connectionId, object target) {
            switch (connectionId)
            {
            case 1:
            this.Frm_Publicar = ((PubliWeb.Page2)(target));
            
            #line 18 "..\..\..\Page2.xaml"
            this.Frm_Publicar.Unloaded += new System.Windows.RoutedEventHandler(this.FinalizarFrm);
            
            #line default
            #line hidden
            
            #line 18 "..\..\..\Page2.xaml"
            this.Frm_Publicar.Initialized += new System.EventHandler(this.Form_Inicializar);
            
            #line default
            #line hidden
            
            #line 18 "..\..\..\Page2.xaml"
            this.Frm_Publicar.PreviewKeyDown += new System.Windows.Input.KeyEventHandler(this.Frm_Publicar_PreviewKeyDown);
            
            #line default
            #line hidden
            return;
            case 2:
            this.LblCod = ((System.Windows.Controls.Label)(target));
            return;
            case 3:
            this.LblDes = ((System.Windows.Controls.TextBlock)(target));
            return;
            case 4:
            this.OptsiWeb = ((System.Windows.Controls.Primitives.ToggleButton)(target));
            
            #line 237 "..\..\..\Page2.xaml"
            this.OptsiWeb.Click += new System.Windows.RoutedEventHandler(this.OptsiWeb_Click);
            
            #line default
            #line hidden
            return;
            }
            this._contentLoaded = true;
        }
    }
}

namespace PubliWeb.Properties {
    using System;
    
    
    /// <summary>
    ///   A strongly-typed resource class, for looking up localized strings, etc.
    /// </summary>
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    internal class Resources {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
        internal Resources() {
        }
        
        /// <summary>
        ///   Returns the cached ResourceManager instance used by this class.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("PubliWeb.Properties.Resources", typeof(Resources).Assembly);
                    resourceMan = temp;
                }
                return resourceMan;
            }
        }
        
        /// <summary>
        ///   Overrides the current thread's CurrentUICulture property for all
        ///   resource lookups using this strongly typed resource class.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Globalization.CultureInfo Culture {
            get {
                return resourceCulture;
            }
            set {
                resourceCulture = value;
            }
        }
    }
}
