/*
 * Builds the layout, data dictionary and SQL bindings of a Stimulsoft balance report, and supplies
 * the SQL text for its two data sources when they connect. InitializeComponent2 links each band
 * and text box to the page Principal and to its parent band, fills every container's component
 * list, registers eight sum aggregates and four render event handlers, declares the columns of two
 * SQL sources and adds a database entry. It also hooks each source's Connecting event. The
 * handlers build execute statements from the current values of RutEmpresa, mesi, mesf and the
 * other members they read, so those must be set before the report renders.
 * sp_Registro_SelDataSource gives typed access to the columns of the current row.
 */
namespace Reports
{
    using System;
    using System.Data.SqlClient;
    using System.Drawing;
    using System.Drawing.Printing;
    using Stimulsoft.Base.Drawing;
    using Stimulsoft.Report;
    using Stimulsoft.Report.Chart;
    using Stimulsoft.Report.Gauge;
    using Stimulsoft.Controls.Win.DotNetBar;
    using Stimulsoft.Report.Components;
    using Stimulsoft.Report.CrossTab;
    using Stimulsoft.Report.Dialogs;
    using Stimulsoft.Report.Dictionary;
    using Stimulsoft.Report.Export;
    using Stimulsoft.Report.Print;

    public partial class Report : Stimulsoft.Report.StiReport
    {
        /// <summary>
        /// Steps run in a fixed order: properties and Page/Parent links first, then event
        /// subscriptions and aggregates, then the component lists, the page list, and finally the
        /// data dictionary and connection hooks. The Connecting handlers must be attached before
        /// rendering, because they are what gives each source its command text.
        /// </summary>
        public void InitializeComponent2() 
        {
            #region StiReport Initialization
            // Both line caps use style None, so the footer rule draws with plain ends; the start
            // cap below repeats the same settings.
            HorizontalLinePrimitive1.EndCap = new Stimulsoft.Base.Drawing.StiCap(10, Stimulsoft.Base.Drawing.StiCapStyle.None, 10, true, System.Drawing.Color.Black);
            HorizontalLinePrimitive1.Guid = null;
            HorizontalLinePrimitive1.Interaction = null;
            HorizontalLinePrimitive1.StartCap = new Stimulsoft.Base.Drawing.StiCap(10, Stimulsoft.Base.Drawing.StiCapStyle.None, 10, true, System.Drawing.Color.Black);
            FooterBand1.Guid = null;
            FooterBand1.Interaction = null;
            // The Guid, Interaction and ExcelSheetValue properties cleared in this block are given
            // no value here.
            Principal.ExcelSheetValue = null;
            Principal.Interaction = null;
            // The page gets an equal margin of 0.5 on all four sides, in the report's own unit.
            Principal.Margins = new Stimulsoft.Report.Components.StiMargins(0.5, 0.5, 0.5, 0.5);
            // A new watermark object is created for every call and attached to Principal further
            // down.
            Principal_Watermark = new Stimulsoft.Report.Components.StiWatermark();
            Principal_Watermark.Font = new System.Drawing.Font("Arial", 100F);
            Principal_Watermark.Image = null;
            // FromArgb takes alpha first, so the watermark text is black at an alpha of 50 out of
            // 255 and shows as a faint overlay.
            Principal_Watermark.TextBrush = new Stimulsoft.Base.Drawing.StiSolidBrush(System.Drawing.Color.FromArgb(((System.Byte)(50)), ((System.Byte)(0)), ((System.Byte)(0)), ((System.Byte)(0))));
            // The printer settings object is created here and becomes the report's PrinterSettings
            // on the next line.
            Report_PrinterSettings = new Stimulsoft.Report.Print.StiPrinterSettings();
            this.PrinterSettings = Report_PrinterSettings;
            Principal.Report = this;
            Principal.Watermark = Principal_Watermark;
            // Each component gets two links. Page is always Principal, while Parent is the band
            // that holds it: for example, Text5 sits in PageHeaderBand1 and Text40 in
            // GroupFooterBand2. Parent must name the same band whose component list receives the
            // component below.
            PageHeaderBand1.Page = Principal;
            PageHeaderBand1.Parent = Principal;
            Text5.Page = Principal;
            Text5.Parent = PageHeaderBand1;
            Text29.Page = Principal;
            Text29.Parent = PageHeaderBand1;
            Text1.Page = Principal;
            Text1.Parent = PageHeaderBand1;
            Text19.Page = Principal;
            Text19.Parent = PageHeaderBand1;
            Text10.Page = Principal;
            Text10.Parent = PageHeaderBand1;
            PageFooterBand1.Page = Principal;
            PageFooterBand1.Parent = Principal;
            Text36.Page = Principal;
            Text36.Parent = PageFooterBand1;
            Text26.Page = Principal;
            Text26.Parent = PageFooterBand1;
            GroupHeaderBand2.Page = Principal;
            GroupHeaderBand2.Parent = Principal;
            GroupHeaderBand1.Page = Principal;
            GroupHeaderBand1.Parent = Principal;
            HeaderBand1.Page = Principal;
            HeaderBand1.Parent = Principal;
            Text11.Page = Principal;
            Text11.Parent = HeaderBand1;
            Text4.Page = Principal;
            Text4.Parent = HeaderBand1;
            Text7.Page = Principal;
            Text7.Parent = HeaderBand1;
            Text25.Page = Principal;
            Text25.Parent = HeaderBand1;
            Text2.Page = Principal;
            Text2.Parent = HeaderBand1;
            Text3.Page = Principal;
            Text3.Parent = HeaderBand1;
            Text8.Page = Principal;
            Text8.Parent = HeaderBand1;
            Text13.Page = Principal;
            Text13.Parent = HeaderBand1;
            Text28.Page = Principal;
            Text28.Parent = HeaderBand1;
            Text30.Page = Principal;
            Text30.Parent = HeaderBand1;
            Text31.Page = Principal;
            Text31.Parent = HeaderBand1;
            Text32.Page = Principal;
            Text32.Parent = HeaderBand1;
            Text33.Page = Principal;
            Text33.Parent = HeaderBand1;
            Text37.Page = Principal;
            Text37.Parent = HeaderBand1;
            Text38.Page = Principal;
            Text38.Parent = HeaderBand1;
            DataFuenteDeDatos1.Page = Principal;
            DataFuenteDeDatos1.Parent = Principal;
            // Only the cuenta field of the data band gets an interaction object; the other fields
            // listed here keep whatever interaction they already have.
            DataFuenteDeDatos1_cuenta.Interaction = DataFuenteDeDatos1_cuenta_Interaction;
            DataFuenteDeDatos1_cuenta.Page = Principal;
            DataFuenteDeDatos1_cuenta.Parent = DataFuenteDeDatos1;
            DataFuenteDeDatos1_descripcion.Page = Principal;
            DataFuenteDeDatos1_descripcion.Parent = DataFuenteDeDatos1;
            Text6.Page = Principal;
            Text6.Parent = DataFuenteDeDatos1;
            Text9.Page = Principal;
            Text9.Parent = DataFuenteDeDatos1;
            Text18.Page = Principal;
            Text18.Parent = DataFuenteDeDatos1;
            Text20.Page = Principal;
            Text20.Parent = DataFuenteDeDatos1;
            Text21.Page = Principal;
            Text21.Parent = DataFuenteDeDatos1;
            Text24.Page = Principal;
            Text24.Parent = DataFuenteDeDatos1;
            Text34.Page = Principal;
            Text34.Parent = DataFuenteDeDatos1;
            Text35.Page = Principal;
            Text35.Parent = DataFuenteDeDatos1;
            GroupFooterBand1.Page = Principal;
            GroupFooterBand1.Parent = Principal;
            GroupFooterBand2.Page = Principal;
            GroupFooterBand2.Parent = Principal;
            Text40.Page = Principal;
            Text40.Parent = GroupFooterBand2;
            Text41.Page = Principal;
            Text41.Parent = GroupFooterBand2;
            Text43.Page = Principal;
            Text43.Parent = GroupFooterBand2;
            Text42.Page = Principal;
            Text42.Parent = GroupFooterBand2;
            Text44.Page = Principal;
            Text44.Parent = GroupFooterBand2;
            Text45.Page = Principal;
            Text45.Parent = GroupFooterBand2;
            Text46.Page = Principal;
            Text46.Parent = GroupFooterBand2;
            Text47.Page = Principal;
            Text47.Parent = GroupFooterBand2;
            Text48.Page = Principal;
            Text48.Parent = GroupFooterBand2;
            FooterBand1.Page = Principal;
            FooterBand1.Parent = Principal;
            // The horizontal line is the only child of FooterBand1.
            HorizontalLinePrimitive1.Page = Principal;
            HorizontalLinePrimitive1.Parent = FooterBand1;
            // The two group header bands are given handlers at different stages: GroupHeaderBand2
            // at begin and end of render, GroupHeaderBand1 while it renders. The report itself
            // gets an EndRender handler.
            this.GroupHeaderBand2.BeginRender += new System.EventHandler(this.GroupHeaderBand2__BeginRender);
            this.GroupHeaderBand2.EndRender += new System.EventHandler(this.GroupHeaderBand2__EndRender);
            this.GroupHeaderBand1.Rendering += new System.EventHandler(this.GroupHeaderBand1__Rendering);
            this.EndRender += new System.EventHandler(this.ReportWordsToEnd__EndRender);
            // The eight sum objects are registered with the report, in the same order as Text41 to
            // Text48 in GroupFooterBand2, including Text43 before Text42. Text40 in that footer
            // has no sum entry.
            this.AggregateFunctions = new object[] {
        this.Text41_Sum,
        this.Text43_Sum,
        this.Text42_Sum,
        this.Text44_Sum,
        this.Text45_Sum,
        this.Text46_Sum,
        this.Text47_Sum,
        this.Text48_Sum};
            // Each list is cleared before AddRange, so calling this method again leaves every band
            // with the same children instead of duplicates.
            this.PageHeaderBand1.Components.Clear();
            this.PageHeaderBand1.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text5,
            this.Text29,
            this.Text1,
            this.Text19,
            this.Text10});
            this.PageFooterBand1.Components.Clear();
            this.PageFooterBand1.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text36,
            this.Text26});
            this.HeaderBand1.Components.Clear();
            this.HeaderBand1.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text11,
            this.Text4,
            this.Text7,
            this.Text25,
            this.Text2,
            this.Text3,
            this.Text8,
            this.Text13,
            this.Text28,
            this.Text30,
            this.Text31,
            this.Text32,
            this.Text33,
            this.Text37,
            this.Text38});
            this.DataFuenteDeDatos1.Components.Clear();
            this.DataFuenteDeDatos1.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.DataFuenteDeDatos1_cuenta,
            this.DataFuenteDeDatos1_descripcion,
            this.Text6,
            this.Text9,
            this.Text18,
            this.Text20,
            this.Text21,
            this.Text24,
            this.Text34,
            this.Text35});
            this.GroupFooterBand2.Components.Clear();
            this.GroupFooterBand2.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.Text40,
            this.Text41,
            this.Text43,
            this.Text42,
            this.Text44,
            this.Text45,
            this.Text46,
            this.Text47,
            this.Text48});
            this.FooterBand1.Components.Clear();
            this.FooterBand1.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.HorizontalLinePrimitive1});
            // The page's list places the bands in sequence. Both group headers come before
            // DataFuenteDeDatos1 and both group footers come after it, so a new band must be
            // inserted at the matching position.
            this.Principal.Components.Clear();
            this.Principal.Components.AddRange(new Stimulsoft.Report.Components.StiComponent[] {
            this.PageHeaderBand1,
            this.PageFooterBand1,
            this.GroupHeaderBand2,
            this.GroupHeaderBand1,
            this.HeaderBand1,
            this.DataFuenteDeDatos1,
            this.GroupFooterBand1,
            this.GroupFooterBand2,
            this.FooterBand1});
            // Principal is the report's only page.
            this.Pages.Clear();
            this.Pages.AddRange(new Stimulsoft.Report.Components.StiPage[] {
            this.Principal});
            // The 24 columns declared here are read by name through the typed properties of
            // sp_Registro_SelDataSource. Each name and type must match the result of the procedure
            // the command runs.
            this.sp_Registro_Sel.Columns.AddRange(new Stimulsoft.Report.Dictionary.StiDataColumn[] {
            new Stimulsoft.Report.Dictionary.StiDataColumn("idcomuna", "idcomuna", "idcomuna", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("empresa", "empresa", "empresa", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("rutemp", "rutemp", "rutemp", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("digemp", "digemp", "digemp", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("diremp", "diremp", "diremp", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("regemp", "regemp", "regemp", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("ciudad", "ciudad", "ciudad", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("fonemp1", "fonemp1", "fonemp1", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("faxemp1", "faxemp1", "faxemp1", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("emaemp", "emaemp", "emaemp", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("giremp", "giremp", "giremp", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("Comuna", "Comuna", "Comuna", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("imagen1", "imagen1", "imagen1", typeof(byte[])),
            new Stimulsoft.Report.Dictionary.StiDataColumn("codigo_postal", "codigo_postal", "codigo_postal", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("codigo_actividad", "codigo_actividad", "codigo_actividad", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("nombre_rep", "nombre_rep", "nombre_rep", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("rut_rep", "rut_rep", "rut_rep", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("dv_rep", "dv_rep", "dv_rep", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("giro", "giro", "giro", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("oficina_sii", "oficina_sii", "oficina_sii", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("fecha_resol", "fecha_resol", "fecha_resol", typeof(System.DateTime)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("numero_resol", "numero_resol", "numero_resol", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("observaciones", "observaciones", "observaciones", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("nombre_fantasia", "nombre_fantasia", "nombre_fantasia", typeof(string))});
            // A source is only usable by the report once it has been added to DataSources.
            this.DataSources.Add(this.sp_Registro_Sel);
            // These 16 columns carry, for each account row, its code and description, the decimal
            // amounts, and the integer and name fields the bands can group on.
            this.sp_ConBalanceGeneral.Columns.AddRange(new Stimulsoft.Report.Dictionary.StiDataColumn[] {
            new Stimulsoft.Report.Dictionary.StiDataColumn("cuenta", "cuenta", "cuenta", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("descripcion", "descripcion", "descripcion", typeof(string)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("Debitos", "Debitos", "Debitos", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("Creditos", "Creditos", "Creditos", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("Deudor", "Deudor", "Deudor", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("Acreedor", "Acreedor", "Acreedor", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("Activo", "Activo", "Activo", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("Pasivo", "Pasivo", "Pasivo", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("Perdida", "Perdida", "Perdida", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("Ganancia", "Ganancia", "Ganancia", typeof(decimal)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("TipoNaturaleza", "TipoNaturaleza", "TipoNaturaleza", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("naturaleza", "naturaleza", "naturaleza", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("clase", "clase", "clase", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("subclase", "subclase", "subclase", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("imputacion", "imputacion", "imputacion", typeof(int)),
            new Stimulsoft.Report.Dictionary.StiDataColumn("NombreNaturaleza", "NombreNaturaleza", "NombreNaturaleza", typeof(string))});
            this.DataSources.Add(this.sp_ConBalanceGeneral);
            // This source is explicitly marked as a stored procedure, so its SqlCommand text is
            // sent as a procedure call.
            this.sp_ConBalanceGeneral.Type = Stimulsoft.Report.Dictionary.StiSqlSourceType.StoredProcedure;
            // The database name given here is the same first argument the
            // sp_Registro_SelDataSource constructor passes. That shared name is what ties the
            // source to this connection.
            this.Dictionary.Databases.Add(new Stimulsoft.Report.Dictionary.StiSqlDatabase("CONECCIONAPRIXUS", "CONECCIONAPRIXUS", "Initial Catalog=Prixus_00000000;Integrated Security=False" +
                    ";Data Source=dbserver.example\\SQLEXPRESS;Persist Security Info=False", false));
            // Each source gets its command text only when it connects, so it always uses the
            // parameter values in effect at render time.
            this.sp_Registro_Sel.Connecting += new System.EventHandler(this.Getsp_Registro_Sel_SqlCommand);
            this.sp_ConBalanceGeneral.Connecting += new System.EventHandler(this.Getsp_ConBalanceGeneral_SqlCommand);
            #endregion StiReport Initialization
        }

        /// <summary>
        /// This handler writes the full command text for the company source on each connect.
        /// </summary>
        public void Getsp_Registro_Sel_SqlCommand(object sender, System.EventArgs e)
        {
            // The single argument is RutEmpresa turned into text. For example, a value of 12345
            // yields "execute sp_Registro_Sel 12345".
            this.sp_Registro_Sel.SqlCommand = "execute sp_Registro_Sel " + this.ToString(RutEmpresa);
        }

        /// <summary>
        /// This handler builds the balance procedure call from eight members, passing them as
        /// positional arguments.
        /// </summary>
        public void Getsp_ConBalanceGeneral_SqlCommand(object sender, System.EventArgs e)
        {
            // The arguments are positional and are joined by commas in the order mesi, mesf,
            // periodo, soloconsaldo, soloconmov, CTAINI, CTAFIN, unineg. This order must match the
            // procedure's parameter order. For example, values 1, 3, 7, 0, 1, 100, 200, 5 produce
            // "... 1,3,7,0,1,100,200, 5"; the extra space before the last value does no harm in
            // SQL.
            this.sp_ConBalanceGeneral.SqlCommand = "execute sp_ConBalanceGeneralLannevex " + this.ToString(mesi) + "," + this.ToString(mesf) + "," + this.ToString(periodo) + "," + this.ToString(soloconsaldo) + "," +
            this.ToString(soloconmov) + "," + this.ToString(CTAINI) + "," + this.ToString(CTAFIN) + ", " + this.ToString(unineg);
        }

        #region StiReport Code DataSources
        #region sp_Registro_Sel

        public partial class sp_Registro_SelDataSource : Stimulsoft.Report.Dictionary.StiSqlSource
        {
            /// <summary>
            /// The constructor passes the database name, the source name and its alias. The command
            /// text starts empty; Getsp_Registro_Sel_SqlCommand fills it on connect.
            /// </summary>
            public sp_Registro_SelDataSource() :
                    base("CONECCIONAPRIXUS", "sp_Registro_Sel", "sp_Registro_Sel", "", true, false, 30)
            {
            }

            /// <summary>
            /// Each property reads its column from the current row by name. StiReport.ChangeType
            /// converts the raw value to the requested type before the cast, and the properties are
            /// virtual so a subclass can override them.
            /// </summary>
            public virtual int idcomuna
            {
                get
                {
                    // The cast to int is applied only after ChangeType has converted the value to
                    // int.
                    return (int)Stimulsoft.Report.StiReport.ChangeType(this["idcomuna"], typeof(int), true);
                }
            }

            /// <summary>
            /// The empresa column is read from the current row and converted to string.
            /// </summary>
            public virtual string empresa
            {
                get
                {
                    return (string)Stimulsoft.Report.StiReport.ChangeType(this["empresa"], typeof(string), true);
                }
            }

            /// <summary>
            /// The rutemp column is read from the current row and converted to int.
            /// </summary>
            public virtual int rutemp
            {
                get
                {
                    return (int)Stimulsoft.Report.StiReport.ChangeType(this["rutemp"], typeof(int), true);
                }
            }

            /// <summary>
            /// The digemp column is read from the current row and converted to string.
            /// </summary>
            public virtual string digemp
            {
                get
                {
                    return (string)Stimulsoft.Report.StiReport.ChangeType(this["digemp"], typeof(string), true);
                }
            }

            /// <summary>
            /// The diremp column is read from the current row and converted to string.
            /// </summary>
            public virtual string diremp
            {
                get
                {
                    return (string)Stimulsoft.Report.StiReport.ChangeType(this["diremp"], typeof(string), true);
                }
            }

            /// <summary>
            /// The regemp column is read from the current row and converted to int.
            /// </summary>
            public virtual int regemp
            {
                get
                {
                    return (int)Stimulsoft.Report.StiReport.ChangeType(this["regemp"], typeof(int), true);
                }
            }

            /// <summary>
            /// The ciudad column is read from the current row and converted to string.
            /// </summary>
            public virtual string ciudad
            {
                get
                {
                    return (string)Stimulsoft.Report.StiReport.ChangeType(this["ciudad"], typeof(string), true);
                }
            }

            /// <summary>
            /// The fonemp1 column is read from the current row and converted to string.
            /// </summary>
            public virtual string fonemp1
            {
                get
                {
                    return (string)Stimulsoft.Report.StiReport.ChangeType(this["fonemp1"], typeof(string), true);
                }
            }

            /// <summary>
            /// The faxemp1 column is read from the current row and converted to string.
            /// </summary>
            public virtual string faxemp1
            {
                get
                {
                    return (string)Stimulsoft.Report.StiReport.ChangeType(this["faxemp1"], typeof(string), true);
                }
            }
        }
        #endregion
        #endregion


    }
}
#pragma warning restore 1591
