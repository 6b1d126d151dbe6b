namespace Reports
{
    using System;
    using Stimulsoft.Report;
    using Stimulsoft.Report.Components;

    public partial class Report : Stimulsoft.Report.StiReport
    {
        // The components and sums only 002's layout has; the rest are declared in 003's Report.Fields.cs.
        public StiText Headersp_lannevex_2_debe;
        public StiText Headersp_lannevex_2_saldo;
        public StiText Datasp_lannevex_2_debe;
        public StiText Datasp_lannevex_2_haber;
        public StiText Text119;
        public StiText Text252;
        public StiText Text254;
        public StiText Text121;
        public StiText Text90;
        public StiText Text91;
        public StiText Text92;
        public StiText Text93;
        public StiText Text94;
        public StiText Text95;
        public StiText Text122;
        public StiText Text123;
        public StiText Text100;
        public StiText Text101;
        public StiText Text102;
        public StiText Text103;
        public StiText Text106;
        public StiText Text107;
        public StiText Text108;
        public StiText Text110;
        public StiText Text111;
        public StiText Text112;
        public StiText Text113;
        public StiText Text114;
        public StiText Text116;
        public StiText Text117;
        public StiText Text124;
        public StiText Text125;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text21_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text24_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text25_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text30_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text30_Sum2;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text30_Sum3;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text30_Sum4;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text31_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text31_Sum2;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text31_Sum3;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text31_Sum4;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text52_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text53_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text254_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text55_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text56_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text57_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text57_Sum2;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text57_Sum3;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text57_Sum4;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text58_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text58_Sum2;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text58_Sum3;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text58_Sum4;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text89_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text90_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text91_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text92_Sum;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text93_Sum;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text94_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text94_Sum2;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text94_Sum3;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text94_Sum4;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text95_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text95_Sum2;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text95_Sum3;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text95_Sum4;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text110_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text111_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text112_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text113_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text114_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text116_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text116_Sum2;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text116_Sum3;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text116_Sum4;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text117_Sum1;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text117_Sum2;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text117_Sum3;
        public Stimulsoft.Report.Dictionary.StiSumDecimalFunctionService Text117_Sum4;

        #region Rendering
        /// <summary>
        /// Page 2's group totals (Text21, Text24, Text25 in GroupFooterBand2), fed for every row of the group like the other group sums.
        /// </summary>
        public void GroupHeaderBand2__Rendering(object sender, System.EventArgs e)
        {
            this.Text21_Sum1.CalcItem(this.sp_lannevex_2.debe);
            this.Text24_Sum1.CalcItem(this.sp_lannevex_2.haber);
            this.Text25_Sum1.CalcItem(this.sp_lannevex_2.acumulado);
        }
        #endregion

        #region Evento desde el codigo

        public void GroupHeaderBand2__BeginRender(object sender, EventArgs e)
        {
            Text21_Sum1.Init();
            Text21.TextValue = "";
            Text24_Sum1.Init();
            Text24.TextValue = "";
            Text25_Sum1.Init();
            Text25.TextValue = "";
        }

        public void Datasp_lannevex_2__BeginRender(object sender, EventArgs e)
        {
            Text26_Sum.Init();
            Text26.TextValue = "";
            Text28_Sum.Init();
            Text28.TextValue = "";
            Text30_Sum1.Init();
            Text30_Sum2.Init();
            Text30_Sum3.Init();
            Text30_Sum4.Init();
            Text30.TextValue = "";
            Text31_Sum1.Init();
            Text31_Sum2.Init();
            Text31_Sum3.Init();
            Text31_Sum4.Init();
            Text31.TextValue = "";
        }

        public void GroupHeaderBand3__BeginRender(object sender, EventArgs e)
        {
            Text52_Sum1.Init();
            Text52.TextValue = "";
            Text53_Sum1.Init();
            Text53.TextValue = "";
            Text254_Sum1.Init();
            Text254.TextValue = "";
        }

        public void GroupHeaderBand4__BeginRender(object sender, EventArgs e)
        {
            Text55_Sum1.Init();
            Text55.TextValue = "";
            Text56_Sum1.Init();
            Text56.TextValue = "";
            Text57_Sum1.Init();
            Text57_Sum2.Init();
            Text57_Sum3.Init();
            Text57_Sum4.Init();
            Text57.TextValue = "";
            Text58_Sum1.Init();
            Text58_Sum2.Init();
            Text58_Sum3.Init();
            Text58_Sum4.Init();
            Text58.TextValue = "";
        }

        public void GroupHeaderBand5__BeginRender(object sender, EventArgs e)
        {
            Text89_Sum1.Init();
            Text89.TextValue = "";
            Text90_Sum1.Init();
            Text90.TextValue = "";
            Text91_Sum1.Init();
            Text91.TextValue = "";
        }

        public void Datasp_lannevex_4__BeginRender(object sender, EventArgs e)
        {
            Text92_Sum.Init();
            Text92.TextValue = "";
            Text93_Sum.Init();
            Text93.TextValue = "";
            Text94_Sum1.Init();
            Text94_Sum2.Init();
            Text94_Sum3.Init();
            Text94_Sum4.Init();
            Text94.TextValue = "";
            Text95_Sum1.Init();
            Text95_Sum2.Init();
            Text95_Sum3.Init();
            Text95_Sum4.Init();
            Text95.TextValue = "";
        }

        public void GroupHeaderBand6__BeginRender(object sender, EventArgs e)
        {
            Text110_Sum1.Init();
            Text110.TextValue = "";
            Text111_Sum1.Init();
            Text111.TextValue = "";
            Text112_Sum1.Init();
            Text112.TextValue = "";
        }

        public void GroupHeaderBand7__BeginRender(object sender, EventArgs e)
        {
            Text113_Sum1.Init();
            Text113.TextValue = "";
            Text114_Sum1.Init();
            Text114.TextValue = "";
            Text116_Sum1.Init();
            Text116_Sum2.Init();
            Text116_Sum3.Init();
            Text116_Sum4.Init();
            Text116.TextValue = "";
            Text117_Sum1.Init();
            Text117_Sum2.Init();
            Text117_Sum3.Init();
            Text117_Sum4.Init();
            Text117.TextValue = "";
        }

        public void GroupHeaderBand2__EndRender(object sender, EventArgs e)
        {
            Text21.SetText(new StiGetValue(Text21_GetValue_End));
            Text24.SetText(new StiGetValue(Text24_GetValue_End));
            Text25.SetText(new StiGetValue(Text25_GetValue_End));
        }

        public void Datasp_lannevex_2__EndRender(object sender, EventArgs e)
        {
            Text26.SetText(new StiGetValue(Text26_GetValue_End));
            Text28.SetText(new StiGetValue(Text28_GetValue_End));
            Text30.SetText(new StiGetValue(Text30_GetValue_End));
            Text31.SetText(new StiGetValue(Text31_GetValue_End));
        }

        public void GroupHeaderBand3__EndRender(object sender, EventArgs e)
        {
            Text52.SetText(new StiGetValue(Text52_GetValue_End));
            Text53.SetText(new StiGetValue(Text53_GetValue_End));
            Text254.SetText(new StiGetValue(Text254_GetValue_End));
        }

        public void GroupHeaderBand4__EndRender(object sender, EventArgs e)
        {
            Text55.SetText(new StiGetValue(Text55_GetValue_End));
            Text56.SetText(new StiGetValue(Text56_GetValue_End));
            Text57.SetText(new StiGetValue(Text57_GetValue_End));
            Text58.SetText(new StiGetValue(Text58_GetValue_End));
        }

        public void GroupHeaderBand5__EndRender(object sender, EventArgs e)
        {
            Text89.SetText(new StiGetValue(Text89_GetValue_End));
            Text90.SetText(new StiGetValue(Text90_GetValue_End));
            Text91.SetText(new StiGetValue(Text91_GetValue_End));
        }

        public void Datasp_lannevex_4__EndRender(object sender, EventArgs e)
        {
            Text92.SetText(new StiGetValue(Text92_GetValue_End));
            Text93.SetText(new StiGetValue(Text93_GetValue_End));
            Text94.SetText(new StiGetValue(Text94_GetValue_End));
            Text95.SetText(new StiGetValue(Text95_GetValue_End));
        }

        public void GroupHeaderBand6__EndRender(object sender, EventArgs e)
        {
            Text110.SetText(new StiGetValue(Text110_GetValue_End));
            Text111.SetText(new StiGetValue(Text111_GetValue_End));
            Text112.SetText(new StiGetValue(Text112_GetValue_End));
        }

        public void GroupHeaderBand7__EndRender(object sender, EventArgs e)
        {
            Text113.SetText(new StiGetValue(Text113_GetValue_End));
            Text114.SetText(new StiGetValue(Text114_GetValue_End));
            Text116.SetText(new StiGetValue(Text116_GetValue_End));
            Text117.SetText(new StiGetValue(Text117_GetValue_End));
        }
        #endregion
    }
}
