namespace Reports
{
    using System;
    using System.Drawing;
    using System.Drawing.Printing;
    using System.Data;

    using Stimulsoft.Base;
    using Stimulsoft.Base.Drawing;
    using Stimulsoft.Report;
    using Stimulsoft.Report.Dictionary;
    using Stimulsoft.Report.Events;
    using Stimulsoft.Report.Components;

    
    /// <summary>
    /// Informe
    /// </summary>
    public partial class Report : StiReport
    {



		#region Evento desde el informe

        public void Text204__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "PERIODO : " + ToString(sender,Mes,true) + "/" + ToString(sender,Periodo,true);
        }

        public void Text205__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text205.TextFormat.Format(CheckExcelValue(sender,"Fecha :"));
        }

        public void Text206__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text206.TextFormat.Format(CheckExcelValue(sender,"Hora :"));
        }

        public void Text207__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text207.TextFormat.Format(CheckExcelValue(sender,Today));
        }

        public void Text208__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text208.TextFormat.Format(CheckExcelValue(sender,Time));
        }

        public void Text201__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text201.TextFormat.Format(CheckExcelValue(sender,sp_Registro_Sel.nombre_fantasia));
        }

        public void Text202__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "R.U.T. : " + ToString(sender,sp_Registro_Sel.rutemp,true) + "-" + ToString(sender,sp_Registro_Sel.digemp,true);
        }

        public void GroupHeaderBand11__GetValue(object sender, StiValueEventArgs e)
        {
            e.Value = sp_lannevex_12.uni_negocio;
        }

        public void Text209__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "UNIDAD DE GESTION :";
        }

        public void Text210__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ToString(sender,sp_lannevex_12.uni_negocio,true) + "   " + ToString(sender,sp_lannevex_12.descripcion,true);
        }

        public void GroupHeaderBand12__GetValue(object sender, StiValueEventArgs e)
        {
            e.Value = sp_lannevex_12.cuenta_grupo;
        }

        public void Text211__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "CUENTA :";
        }

        public void Text212__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ToString(sender,sp_lannevex_12.cuenta_grupo,true) + "   " + ToString(sender,sp_lannevex_12.nomcuenta_grupo,true);
        }

        public void GroupHeaderBand13__GetValue(object sender, StiValueEventArgs e)
        {
            e.Value = sp_lannevex_12.ctacte;
        }

        public void Text213__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "CUENTADANTE :";
        }

        public void Text214__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text214.TextFormat.Format(CheckExcelValue(sender,sp_lannevex_12.ctacte));
        }

        public void Text215__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ToString(sender,sp_lannevex_12.nomcte,true);
        }

        public void Headersp_lannevex_12_fecha__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "FECHA";
        }

        public void Headersp_lannevex_12_numero__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "N°DOCTO.";
        }

        public void Headersp_lannevex_12_glosa_linea__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "DESCRIPCION";
        }

        public void Headersp_lannevex_12_cuenta__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "CUENTA";
        }

        public void Headersp_lannevex_12_debe__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "MONTO";
        }

        public void Headersp_lannevex_12_haber__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "TIPO DOCTO.";
        }

        public void Datasp_lannevex_12_fecha__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Datasp_lannevex_12_fecha.TextFormat.Format(CheckExcelValue(sender,sp_lannevex_12.fecha));
        }

        public void Datasp_lannevex_12_numero__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ToString(sender,sp_lannevex_12.num_docto,true);
        }

        public void Datasp_lannevex_12_glosa_linea__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ToString(sender,sp_lannevex_12.glosa_linea,true);
        }

        public void Datasp_lannevex_12_cuenta__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ToString(sender,sp_lannevex_12.cuenta,true);
        }

        public void Datasp_lannevex_12_debe__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Datasp_lannevex_12_debe.TextFormat.Format(CheckExcelValue(sender,sp_lannevex_12.debe));
        }

        public void Datasp_lannevex_12_haber__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ToString(sender,sp_lannevex_12.tipo_docto,true);
        }

        public void Text216__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "#%#{Sum(GroupHeaderBand13,sp_lannevex_12.debe)}";
            e.StoreToPrinted = true;
        }

        public string Text216_GetValue_End(StiComponent sender)   {
              return Text216.TextFormat.Format(CheckExcelValue(sender,(decimal)ChangeType(Text216_Sum.GetValue(),typeof(decimal),true)));
        }
        public void Text217__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "TOTAL COMPROBANTE :";
        }

        private void Formulario_de_rendición_de_fondo_fijo_por_unidad_de_gestión___Resumen_Conditions(object sender, EventArgs e)
        {
            if (Informe != 12) {
                IStiBrush filler = (IStiBrush)sender;
                filler.Brush = new StiSolidBrush(Color.Transparent);
                IStiBorder border = (IStiBorder)sender;
                border.Border = (StiBorder)border.Border.Clone();
                border.Border.Side = StiBorderSides.None;
                StiComponent component = (StiComponent)sender;
                component.Enabled = false;
            }
        }

        public void Text218__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text218.TextFormat.Format(CheckExcelValue(sender,sp_Registro_Sel.nombre_fantasia));
        }

        public void Text219__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "R.U.T. : " + ToString(sender,sp_Registro_Sel.rutemp,true) + "-" + ToString(sender,sp_Registro_Sel.digemp,true);
        }

        public void Text220__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "Formulario de rendición de fondo fijo por unidad de gestión";
        }

        public void Text221__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "PERIODO : " + ToString(sender,Mes,true) + "/" + ToString(sender,Periodo,true);
        }

        public void Text222__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text222.TextFormat.Format(CheckExcelValue(sender,"Fecha :"));
        }

        public void Text223__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text223.TextFormat.Format(CheckExcelValue(sender,"Hora :"));
        }

        public void Text224__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text224.TextFormat.Format(CheckExcelValue(sender,Today));
        }

        public void Text225__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text225.TextFormat.Format(CheckExcelValue(sender,Time));
        }

        public void GroupHeaderBand14__GetValue(object sender, StiValueEventArgs e)
        {
            e.Value = sp_lannevex_13.uni_negocio;
        }

        public void Text226__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "UNIDAD DE GESTION :";
        }

        public void Text227__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ToString(sender,sp_lannevex_13.uni_negocio,true) + "   " + ToString(sender,sp_lannevex_13.descripcion,true);
        }

        public void GroupHeaderBand15__GetValue(object sender, StiValueEventArgs e)
        {
            e.Value = sp_lannevex_13.cuenta;
        }

        public void Text228__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "CUENTA :";
        }

        public void Text229__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ToString(sender,sp_lannevex_13.cuenta,true) + "   " + ToString(sender,sp_lannevex_13.nom_cuenta,true);
        }

        public void GroupHeaderBand16__GetValue(object sender, StiValueEventArgs e)
        {
            e.Value = sp_lannevex_13.ctacte;
        }

        public void Text230__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "CUENTADANTE :";
        }

        public void Text231__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text231.TextFormat.Format(CheckExcelValue(sender,sp_lannevex_13.ctacte));
        }

        public void Text232__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ToString(sender,sp_lannevex_13.nomcte,true);
        }

        public void GroupHeaderBand16_BeforePrint(object sender, EventArgs e)
        {
            Saldo = 0;
        }

        public void Text233__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "FECHA";
        }

        public void Text234__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "N°COMP.";
        }

        public void Text235__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "GLOSA";
        }

        public void Text236__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "DEBE";
        }

        public void Text237__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "HABER";
        }

        public void Text238__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "SALDO";
        }

        public void Text247__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "TC";
        }

        public void Text249__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "INICIAL";
        }

        private void DataBand4_Conditions(object sender, EventArgs e)
        {
            if ((decimal)ChangeType(sp_lannevex_13.linea,typeof(decimal),true) == 0) {
                IStiBrush filler = (IStiBrush)sender;
                filler.Brush = new StiSolidBrush(Color.Transparent);
                IStiBorder border = (IStiBorder)sender;
                border.Border = (StiBorder)border.Border.Clone();
                border.Border.Side = StiBorderSides.None;
                StiComponent component = (StiComponent)sender;
                component.Enabled = false;
            }
        }

        public void Text239__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text239.TextFormat.Format(CheckExcelValue(sender,sp_lannevex_13.fecha));
        }

        public void Text240__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ToString(sender,sp_lannevex_13.numero,true);
        }

        public void Text241__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ToString(sender,sp_lannevex_13.glosa_linea,true);
        }

        public void Text242__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text242.TextFormat.Format(CheckExcelValue(sender,sp_lannevex_13.debe));
        }

        public void Text243__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text243.TextFormat.Format(CheckExcelValue(sender,sp_lannevex_13.haber));
        }

        public void Text244__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text244.TextFormat.Format(CheckExcelValue(sender,Saldo));
        }

        public void Text248__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = ToString(sender,sp_lannevex_13.tipo,true);
        }

        public void Text250__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = Text250.TextFormat.Format(CheckExcelValue(sender,Stimulsoft.Report.Dictionary.StiFunctionsPrintState.Previous(sp_lannevex_13,"inicial")));
        }

        public void DataBand4_BeforePrint(object sender, EventArgs e)
        {
            Saldo = Saldo + sp_lannevex_13.debe - sp_lannevex_13.haber + sp_lannevex_13.inicial;
        }

        public void Text246__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "TOTAL CUENTADANTE :";
        }

        public void Text245__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "#%#{Sum(GroupHeaderBand16,sp_lannevex_13.debe)}";
            e.StoreToPrinted = true;
        }

        public string Text245_GetValue_End(StiComponent sender)   {
              return Text245.TextFormat.Format(CheckExcelValue(sender,(decimal)ChangeType(Text245_Sum.GetValue(),typeof(decimal),true)));
        }
        public void Text251__GetValue(object sender, StiGetValueEventArgs e)
        {
            e.Value = "#%#{Sum(GroupHeaderBand16,sp_lannevex_13.haber)}";
            e.StoreToPrinted = true;
        }

        public string Text251_GetValue_End(StiComponent sender)   {
              return Text251.TextFormat.Format(CheckExcelValue(sender,(decimal)ChangeType(Text251_Sum.GetValue(),typeof(decimal),true)));
        }
		#endregion Evento desde el informe
		#region Evento desde el codigo

        public void GroupHeaderBand2__BeginRender(object sender, EventArgs e)
        {

            Text15_Sum.Init();
            Text15.TextValue = "";
            Text16_Sum.Init();
            Text16.TextValue = "";
        }

        public void Datasp_lannevex_2__BeginRender(object sender, EventArgs e)
        {

            Text21_Sum.Init();
            Text21.TextValue = "";
            Text24_Sum.Init();
            Text24.TextValue = "";
        }

        public void GroupHeaderBand3__BeginRender(object sender, EventArgs e)
        {

            Text52_Sum.Init();
            Text52.TextValue = "";
            Text53_Sum.Init();
            Text53.TextValue = "";
        }

        public void GroupHeaderBand4__BeginRender(object sender, EventArgs e)
        {

            Text30_Sum.Init();
            Text30.TextValue = "";
            Text31_Sum.Init();
            Text31.TextValue = "";
        }

        public void Datasp_lannevex_3__BeginRender(object sender, EventArgs e)
        {

            Text26_Sum.Init();
            Text26.TextValue = "";
            Text28_Sum.Init();
            Text28.TextValue = "";
        }

        public void GroupHeaderBand5__BeginRender(object sender, EventArgs e)
        {

            Text41_Sum.Init();
            Text41.TextValue = "";
            Text40_Sum.Init();
            Text40.TextValue = "";
        }

        public void Datasp_lannevex_4__BeginRender(object sender, EventArgs e)
        {

            Text43_Sum.Init();
            Text43.TextValue = "";
            Text46_Sum.Init();
            Text46.TextValue = "";
        }

        public void GroupHeaderBand6__BeginRender(object sender, EventArgs e)
        {

            Text56_Sum.Init();
            Text56.TextValue = "";
            Text57_Sum.Init();
            Text57.TextValue = "";
        }

        public void GroupHeaderBand7__BeginRender(object sender, EventArgs e)
        {

            Text50_Sum.Init();
            Text50.TextValue = "";
            Text55_Sum.Init();
            Text55.TextValue = "";
        }

        public void Datasp_lannevex_5__BeginRender(object sender, EventArgs e)
        {

            Text84_Sum.Init();
            Text84.TextValue = "";
            Text89_Sum.Init();
            Text89.TextValue = "";
        }

        public void GroupHeaderBand9__BeginRender(object sender, EventArgs e)
        {

            Text171_Sum.Init();
            Text171.TextValue = "";
        }

        public void GroupHeaderBand10__BeginRender(object sender, EventArgs e)
        {

            Text200_Sum.Init();
            Text200.TextValue = "";
        }

        public void GroupHeaderBand17__BeginRender(object sender, EventArgs e)
        {

            Text273_Sum.Init();
            Text273.TextValue = "";
            Text274_Sum.Init();
            Text274.TextValue = "";
        }

        public void GroupHeaderBand13__BeginRender(object sender, EventArgs e)
        {

            Text216_Sum.Init();
            Text216.TextValue = "";
        }

        public void GroupHeaderBand16__BeginRender(object sender, EventArgs e)
        {

            Text245_Sum.Init();
            Text245.TextValue = "";
            Text251_Sum.Init();
            Text251.TextValue = "";
        }

        public void GroupHeaderBand2__EndRender(object sender, EventArgs e)
        {
            Text15.SetText(new StiGetValue(Text15_GetValue_End));
            Text16.SetText(new StiGetValue(Text16_GetValue_End));
        }

        public void Datasp_lannevex_2__EndRender(object sender, EventArgs e)
        {
            Text21.SetText(new StiGetValue(Text21_GetValue_End));
            Text24.SetText(new StiGetValue(Text24_GetValue_End));
        }

        public void GroupHeaderBand3__EndRender(object sender, EventArgs e)
        {
            Text52.SetText(new StiGetValue(Text52_GetValue_End));
            Text53.SetText(new StiGetValue(Text53_GetValue_End));
        }

        public void GroupHeaderBand4__EndRender(object sender, EventArgs e)
        {
            Text30.SetText(new StiGetValue(Text30_GetValue_End));
            Text31.SetText(new StiGetValue(Text31_GetValue_End));
        }

        public void Datasp_lannevex_3__EndRender(object sender, EventArgs e)
        {
            Text26.SetText(new StiGetValue(Text26_GetValue_End));
            Text28.SetText(new StiGetValue(Text28_GetValue_End));
        }

        public void GroupHeaderBand5__EndRender(object sender, EventArgs e)
        {
            Text41.SetText(new StiGetValue(Text41_GetValue_End));
            Text40.SetText(new StiGetValue(Text40_GetValue_End));
        }

        public void Datasp_lannevex_4__EndRender(object sender, EventArgs e)
        {
            Text43.SetText(new StiGetValue(Text43_GetValue_End));
            Text46.SetText(new StiGetValue(Text46_GetValue_End));
        }

        public void GroupHeaderBand6__EndRender(object sender, EventArgs e)
        {
            Text56.SetText(new StiGetValue(Text56_GetValue_End));
            Text57.SetText(new StiGetValue(Text57_GetValue_End));
        }

        public void GroupHeaderBand7__EndRender(object sender, EventArgs e)
        {
            Text50.SetText(new StiGetValue(Text50_GetValue_End));
            Text55.SetText(new StiGetValue(Text55_GetValue_End));
        }

        public void Datasp_lannevex_5__EndRender(object sender, EventArgs e)
        {
            Text84.SetText(new StiGetValue(Text84_GetValue_End));
            Text89.SetText(new StiGetValue(Text89_GetValue_End));
        }

        public void GroupHeaderBand9__EndRender(object sender, EventArgs e)
        {
            Text171.SetText(new StiGetValue(Text171_GetValue_End));
        }

        public void GroupHeaderBand10__EndRender(object sender, EventArgs e)
        {
            Text200.SetText(new StiGetValue(Text200_GetValue_End));
        }

        public void GroupHeaderBand17__EndRender(object sender, EventArgs e)
        {
            Text273.SetText(new StiGetValue(Text273_GetValue_End));
            Text274.SetText(new StiGetValue(Text274_GetValue_End));
        }

        public void GroupHeaderBand13__EndRender(object sender, EventArgs e)
        {
            Text216.SetText(new StiGetValue(Text216_GetValue_End));
        }

        public void GroupHeaderBand16__EndRender(object sender, EventArgs e)
        {
            Text245.SetText(new StiGetValue(Text245_GetValue_End));
            Text251.SetText(new StiGetValue(Text251_GetValue_End));
        }
		#endregion Evento desde el código
    }
}
