/*
 * Rendering event handlers for a Stimulsoft report that keep running totals. Each handler reads
 * fields from the current row of one sp_lannevex data source and passes them to CalcItem on a
 * summary text component, which adds them to that component's total. The handlers share no state
 * except these totals and the data sources' current rows. How large each total grows depends on
 * which band raises its handler and how often that band renders.
 */
#region StiReport Designer generated code - do not modify
#pragma warning disable 1591

namespace Reports
{
	using System;
	using System.Windows.Forms;
	using System.ComponentModel;
	using Stimulsoft.Controls;
	using Stimulsoft.Base.Drawing;
	using Stimulsoft.Report;
	using Stimulsoft.Report.Dialogs;
	
	/// <summary>
	/// Summary description for Report.
	/// </summary>
	public partial class Report : Stimulsoft.Report.StiReport
	{
		/// <summary>
		/// Each time this group header renders, adds the saldo and acumulado of the current
		/// sp_lannevex_2 row to the Text15 and Text16 totals.
		/// </summary>
		public void GroupHeaderBand2__Rendering(object sender, System.EventArgs e)
		{
			this.Text15_Sum.CalcItem(this.sp_lannevex_2.saldo);
			this.Text16_Sum.CalcItem(this.sp_lannevex_2.acumulado);
		}
		
		/// <summary>
		/// This handler fires once per data row, so these totals add every row's saldo and
		/// acumulado. The group-header handlers add the rows of their own group.
		/// </summary>
		public void Datasp_lannevex_2__Rendering(object sender, System.EventArgs e)
		{
			this.Text21_Sum.CalcItem(this.sp_lannevex_2.saldo);
			this.Text24_Sum.CalcItem(this.sp_lannevex_2.acumulado);
		}
		
		/// <summary>
		/// Bands 3 and 4 both total saldo and ACUMULADO from sp_lannevex_3, but each writes into
		/// its own pair of summary components, so each header keeps separate sums.
		/// </summary>
		public void GroupHeaderBand3__Rendering(object sender, System.EventArgs e)
		{
			this.Text52_Sum.CalcItem(this.sp_lannevex_3.saldo);
			this.Text53_Sum.CalcItem(this.sp_lannevex_3.ACUMULADO);
		}
		
		public void GroupHeaderBand4__Rendering(object sender, System.EventArgs e)
		{
			this.Text30_Sum.CalcItem(this.sp_lannevex_3.saldo);
			this.Text31_Sum.CalcItem(this.sp_lannevex_3.ACUMULADO);
		}
		
		/// <summary>
		/// This handler fires once per rendered row of this band, so these totals add every row.
		/// </summary>
		public void Datasp_lannevex_3__Rendering(object sender, System.EventArgs e)
		{
			this.Text26_Sum.CalcItem(this.sp_lannevex_3.saldo);
			this.Text28_Sum.CalcItem(this.sp_lannevex_3.ACUMULADO);
		}
		
		/// <summary>
		/// The order of these two calls has no effect, because each one feeds a different total.
		/// </summary>
		public void GroupHeaderBand5__Rendering(object sender, System.EventArgs e)
		{
			this.Text41_Sum.CalcItem(this.sp_lannevex_4.ACUMULADO);
			this.Text40_Sum.CalcItem(this.sp_lannevex_4.saldo);
		}
		
		public void Datasp_lannevex_4__Rendering(object sender, System.EventArgs e)
		{
			this.Text43_Sum.CalcItem(this.sp_lannevex_4.saldo);
			this.Text46_Sum.CalcItem(this.sp_lannevex_4.ACUMULADO);
		}
		
		/// <summary>
		/// Each rendered row adds ACUMULADO to three totals (Text56, Text55, Text89) and saldo to
		/// two (Text84, Text50).
		/// </summary>
		public void Datasp_lannevex_5__Rendering(object sender, System.EventArgs e)
		{
			this.Text56_Sum.CalcItem(this.sp_lannevex_5.ACUMULADO);
			this.Text55_Sum.CalcItem(this.sp_lannevex_5.ACUMULADO);
			this.Text84_Sum.CalcItem(this.sp_lannevex_5.saldo);
			this.Text89_Sum.CalcItem(this.sp_lannevex_5.ACUMULADO);
			this.Text50_Sum.CalcItem(this.sp_lannevex_5.saldo);
		}
		
		public void GroupHeaderBand6__Rendering(object sender, System.EventArgs e)
		{
			this.Text57_Sum.CalcItem(this.sp_lannevex_5.saldo);
		}
		
		/// <summary>
		/// Bands 8, 9 and 10 each total the monto field, from sp_lannevex_6, sp_lannevex_7 and
		/// sp_lannevex_8 respectively.
		/// </summary>
		public void GroupHeaderBand8__Rendering(object sender, System.EventArgs e)
		{
			this.Text147_Sum.CalcItem(this.sp_lannevex_6.monto);
		}
		
		public void GroupHeaderBand9__Rendering(object sender, System.EventArgs e)
		{
			this.Text171_Sum.CalcItem(this.sp_lannevex_7.monto);
		}
		
		public void GroupHeaderBand10__Rendering(object sender, System.EventArgs e)
		{
			this.Text200_Sum.CalcItem(this.sp_lannevex_8.monto);
		}
		
		/// <summary>
		/// Adds debe and haber of the current sp_lannevex_9 row to separate totals. Band 16 does
		/// the same for sp_lannevex_13, and band 13 totals only debe, from sp_lannevex_12.
		/// </summary>
		public void GroupHeaderBand17__Rendering(object sender, System.EventArgs e)
		{
			this.Text273_Sum.CalcItem(this.sp_lannevex_9.debe);
			this.Text274_Sum.CalcItem(this.sp_lannevex_9.haber);
		}
		
		public void GroupHeaderBand13__Rendering(object sender, System.EventArgs e)
		{
			this.Text216_Sum.CalcItem(this.sp_lannevex_12.debe);
		}
		
		public void GroupHeaderBand16__Rendering(object sender, System.EventArgs e)
		{
			this.Text245_Sum.CalcItem(this.sp_lannevex_13.debe);
			this.Text251_Sum.CalcItem(this.sp_lannevex_13.haber);
		}
		
	}
}
#endregion StiReport Designer generated code - do not modify
