namespace Reports
{
    public partial class Report : Stimulsoft.Report.StiReport
    {
        #region StiReport Designer generated code - do not modify
        #region DataBands initialization
		#region OnSortingData
		#region Data
		/// <summary>
		/// Feeds the detail-row totals for sp_lannevex_2. Each CalcItem call adds the current row's
		/// value once, so this handler must run exactly once per rendered row, or the totals will
		/// double-count or skip rows.
		/// </summary>
		public void Datasp_lannevex_2__Rendering(object sender, System.EventArgs e)
		{
			this.Text26_Sum.CalcItem(this.sp_lannevex_2.debe);
			this.Text28_Sum.CalcItem(this.sp_lannevex_2.haber);
			// The Text30 and Text31 aggregates each take debe and haber alternately into four
			// separate accumulators. Keep the debe/haber order by index, because each SumN is
			// matched to its own expression in the text component.
			this.Text30_Sum1.CalcItem(this.sp_lannevex_2.debe);
			this.Text30_Sum2.CalcItem(this.sp_lannevex_2.haber);
			this.Text30_Sum3.CalcItem(this.sp_lannevex_2.debe);
			this.Text30_Sum4.CalcItem(this.sp_lannevex_2.haber);
			this.Text31_Sum1.CalcItem(this.sp_lannevex_2.debe);
			this.Text31_Sum2.CalcItem(this.sp_lannevex_2.haber);
			this.Text31_Sum3.CalcItem(this.sp_lannevex_2.debe);
			this.Text31_Sum4.CalcItem(this.sp_lannevex_2.haber);
		}
		#endregion
		#region GroupHeaderBand3
		/// <summary>
		/// These totals accumulate in a group header, not a data band; its Rendering runs for every
		/// detail row of the group, so they add each row of their group.
		/// </summary>
		public void GroupHeaderBand3__Rendering(object sender, System.EventArgs e)
		{
			this.Text52_Sum1.CalcItem(this.sp_lannevex_3.debe);
			this.Text53_Sum1.CalcItem(this.sp_lannevex_3.haber);
			// Unlike debe and haber, ACUMULADO already holds a running balance. Summing it over
			// the group's rows adds up balances rather than movements.
			this.Text254_Sum1.CalcItem(this.sp_lannevex_3.ACUMULADO);
		}
		#endregion
		#region GroupHeaderBand4
		/// <summary>
		/// This handler reads the same sp_lannevex_3 source as GroupHeaderBand3, but at a different
		/// grouping level. Changing either band's grouping changes which rows contribute.
		/// </summary>
		public void GroupHeaderBand4__Rendering(object sender, System.EventArgs e)
		{
			this.Text55_Sum1.CalcItem(this.sp_lannevex_3.debe);
			this.Text56_Sum1.CalcItem(this.sp_lannevex_3.haber);
			this.Text57_Sum1.CalcItem(this.sp_lannevex_3.debe);
			this.Text57_Sum2.CalcItem(this.sp_lannevex_3.haber);
			this.Text57_Sum3.CalcItem(this.sp_lannevex_3.debe);
			this.Text57_Sum4.CalcItem(this.sp_lannevex_3.haber);
			this.Text58_Sum1.CalcItem(this.sp_lannevex_3.debe);
			this.Text58_Sum2.CalcItem(this.sp_lannevex_3.haber);
			this.Text58_Sum3.CalcItem(this.sp_lannevex_3.debe);
			this.Text58_Sum4.CalcItem(this.sp_lannevex_3.haber);
		}
		#endregion
		#region GroupHeaderBand5
		public void GroupHeaderBand5__Rendering(object sender, System.EventArgs e)
		{
			this.Text89_Sum1.CalcItem(this.sp_lannevex_4.debe);
			this.Text90_Sum1.CalcItem(this.sp_lannevex_4.haber);
			this.Text91_Sum1.CalcItem(this.sp_lannevex_4.ACUMULADO);
		}
		#endregion
		#region Data4
		/// <summary>
		/// This is the detail-row counterpart for sp_lannevex_4. It uses the same alternating
		/// debe/haber layout as the sp_lannevex_2 handler.
		/// </summary>
		public void Datasp_lannevex_4__Rendering(object sender, System.EventArgs e)
		{
			this.Text92_Sum.CalcItem(this.sp_lannevex_4.debe);
			this.Text93_Sum.CalcItem(this.sp_lannevex_4.haber);
			this.Text94_Sum1.CalcItem(this.sp_lannevex_4.debe);
			this.Text94_Sum2.CalcItem(this.sp_lannevex_4.haber);
			this.Text94_Sum3.CalcItem(this.sp_lannevex_4.debe);
			this.Text94_Sum4.CalcItem(this.sp_lannevex_4.haber);
			this.Text95_Sum1.CalcItem(this.sp_lannevex_4.debe);
			this.Text95_Sum2.CalcItem(this.sp_lannevex_4.haber);
			this.Text95_Sum3.CalcItem(this.sp_lannevex_4.debe);
			this.Text95_Sum4.CalcItem(this.sp_lannevex_4.haber);
		}
		#endregion
		#region GroupHeaderBand6
		public void GroupHeaderBand6__Rendering(object sender, System.EventArgs e)
		{
			this.Text110_Sum1.CalcItem(this.sp_lannevex_5.debe);
			this.Text111_Sum1.CalcItem(this.sp_lannevex_5.haber);
			this.Text112_Sum1.CalcItem(this.sp_lannevex_5.ACUMULADO);
		}
		#endregion
		#region GroupHeaderBand7
		public void GroupHeaderBand7__Rendering(object sender, System.EventArgs e)
		{
			this.Text113_Sum1.CalcItem(this.sp_lannevex_5.debe);
			this.Text114_Sum1.CalcItem(this.sp_lannevex_5.haber);
			this.Text116_Sum1.CalcItem(this.sp_lannevex_5.debe);
			this.Text116_Sum2.CalcItem(this.sp_lannevex_5.haber);
			this.Text116_Sum3.CalcItem(this.sp_lannevex_5.debe);
			this.Text116_Sum4.CalcItem(this.sp_lannevex_5.haber);
			this.Text117_Sum1.CalcItem(this.sp_lannevex_5.debe);
			this.Text117_Sum2.CalcItem(this.sp_lannevex_5.haber);
			this.Text117_Sum3.CalcItem(this.sp_lannevex_5.debe);
			this.Text117_Sum4.CalcItem(this.sp_lannevex_5.haber);
		}
		#endregion
		#region GroupHeaderBand8
		/// <summary>
		/// Each of these single-column handlers feeds only monto, for every row of its group header's
		/// group in its own result set.
		/// </summary>
		public void GroupHeaderBand8__Rendering(object sender, System.EventArgs e)
		{
			this.Text147_Sum.CalcItem(this.sp_lannevex_6.monto);
		}
		#endregion
		#region GroupHeaderBand9
		public void GroupHeaderBand9__Rendering(object sender, System.EventArgs e)
		{
			this.Text171_Sum.CalcItem(this.sp_lannevex_7.monto);
		}
		#endregion
		#region GroupHeaderBand10
		public void GroupHeaderBand10__Rendering(object sender, System.EventArgs e)
		{
			this.Text200_Sum.CalcItem(this.sp_lannevex_8.monto);
		}
		#endregion
		#region GroupHeaderBand17
		public void GroupHeaderBand17__Rendering(object sender, System.EventArgs e)
		{
			this.Text273_Sum.CalcItem(this.sp_lannevex_9.debe);
			this.Text274_Sum.CalcItem(this.sp_lannevex_9.haber);
		}
		#endregion
		#region GroupHeaderBand13
		/// <summary>
		/// Only debe is accumulated for sp_lannevex_12. No haber total is kept for this band.
		/// </summary>
		public void GroupHeaderBand13__Rendering(object sender, System.EventArgs e)
		{
			this.Text216_Sum.CalcItem(this.sp_lannevex_12.debe);
		}
		#endregion
		#region GroupHeaderBand16
		public void GroupHeaderBand16__Rendering(object sender, System.EventArgs e)
		{
			this.Text245_Sum.CalcItem(this.sp_lannevex_13.debe);
			this.Text251_Sum.CalcItem(this.sp_lannevex_13.haber);
		}
		#endregion
		#endregion
        #endregion
        #endregion
    }
}
