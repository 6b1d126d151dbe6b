/*
 * Renders report 002 for each Informe value and compares its page names and printed lines with
 * amounts traced from vouchers that the constructor inserts once. Anterior fixes June 2035 and
 * company 76000005 and varies only Informe, so each theory row chooses which pages print. The line
 * theory flattens the lines of all pages into texts joined by " | ". The header theory covers the
 * dated first line that the line theory drops for informes 2 to 5.
 */
using System.Linq;
using Stimulsoft.Report;
using Xunit;

namespace ReportsTests
{
    /// <summary>
    /// The earlier layout of the Rendición de cuentas pack (002), pages 1–6 with debit and credit columns, rendered from its
    /// assembly against test data of June 2035 (codes N-C-SS-II; nature 1 activos, 2 pasivos, 3 utilidades, 4 pérdidas): two
    /// business units, an April-to-June balance, a unit whose cash ends in credit. Totals fed in a group header's Rendering
    /// (Sum(GroupHeaderBandN, …)) add every data row of their group, as SumRunning totals do.
    /// </summary>
    [Collection("SqlServer")]
    public class RendicionAnteriorTests
    {
        /// <summary>
        /// Static, because xUnit constructs the class again for each test; the flag keeps the
        /// inserts to one per process.
        /// </summary>
        private static bool loaded;
        private readonly SqlServerFixture sql;

        public RendicionAnteriorTests(SqlServerFixture sql)
        {
            this.sql = sql;
            if (loaded) return;
            loaded = true;
            // Sets up two units, 51 and 52. Voucher 1-501 is dated May, so its 2.000 counts only
            // in the accumulated columns, while every other voucher falls in June. Unit 52 takes
            // in 400 in cash and pays 650 of rent from CAJA, which leaves that unit's cash in
            // credit.
            sql.Execute(@"INSERT INTO Registro (rutemp, digemp, empresa, nombre_fantasia) VALUES (76000005, '5', 'FUNDACION ANTERIOR', 'ANTERIOR')
                INSERT INTO conUnidadNegocio (uni_negocio, descripcion) VALUES (51, 'UNIDAD ESTE'), (52, 'UNIDAD OESTE')
                INSERT INTO conPlanCuentas (periodo, cuenta, descripcion, Naturaleza, Clase, Subclase, Imputacion) VALUES
                (2035, '100000', 'ACTIVOS', 1, 0, 0, 0), (2035, '110101', 'CAJA', 1, 1, 1, 1), (2035, '110201', 'BANCO', 1, 1, 2, 1),
                (2035, '200000', 'PASIVOS', 2, 0, 0, 0), (2035, '210101', 'PROVEEDORES', 2, 1, 1, 1),
                (2035, '300000', 'UTILIDADES', 3, 0, 0, 0), (2035, '310101', 'VENTAS', 3, 1, 1, 1), (2035, '310102', 'DONACIONES', 3, 1, 1, 2),
                (2035, '400000', 'PERDIDAS', 4, 0, 0, 0), (2035, '410101', 'SUELDOS', 4, 1, 1, 1), (2035, '410102', 'ARRIENDO', 4, 1, 1, 2)
                INSERT INTO conComprobantes (tipo, numero, linea, fecha, cuenta, debe, haber, glosa_linea, uni_negocio) VALUES
                (1, 501, 1, '2035-05-10T00:00:00', '110101', 2000, 0, 'VENTA MAYO', 51), (1, 501, 2, '2035-05-10T00:00:00', '310101', 0, 2000, 'VENTA MAYO', 51),
                (1, 502, 1, '2035-06-03T00:00:00', '110101', 800, 0, 'VENTA JUNIO', 51), (1, 502, 2, '2035-06-03T00:00:00', '310101', 0, 800, 'VENTA JUNIO', 51),
                (1, 503, 1, '2035-06-04T00:00:00', '110201', 300, 0, 'DONACION', 51), (1, 503, 2, '2035-06-04T00:00:00', '310102', 0, 300, 'DONACION', 51),
                (1, 504, 1, '2035-06-05T00:00:00', '110101', 400, 0, 'VENTA OESTE', 52), (1, 504, 2, '2035-06-05T00:00:00', '310101', 0, 400, 'VENTA OESTE', 52),
                (2, 501, 1, '2035-06-10T00:00:00', '410101', 250, 0, 'SUELDOS', 51), (2, 501, 2, '2035-06-10T00:00:00', '110101', 0, 250, 'SUELDOS', 51),
                (2, 502, 1, '2035-06-12T00:00:00', '410102', 650, 0, 'ARRIENDO', 52), (2, 502, 2, '2035-06-12T00:00:00', '110101', 0, 650, 'ARRIENDO', 52),
                (3, 501, 1, '2035-06-20T00:00:00', '110201', 100, 0, 'PRESTAMO', 52), (3, 501, 2, '2035-06-20T00:00:00', '210101', 0, 100, 'PRESTAMO', 52)");
        }

        /// <summary>The report rendered as the add-on sets it up, for June 2035.</summary>
        private StiReport Anterior(int informe)
        {
            // Only Informe varies between calls. Mes 6 of Periodo 2035 and company 76000005 are
            // fixed, and cuenta is passed as a long 0, unegocio as 0 and both titles empty.
            var report = sql.Report("002_Reports.dll", ("Informe", informe), ("Mes", 6), ("Periodo", 2035), ("RutEmpresa", "76000005"),
                ("cuenta", 0L), ("unegocio", 0), ("titulo1", ""), ("titulo2", ""));
            report.Render();
            return report;
        }

        /// <summary>
        /// Each row lists the distinct page names that informe prints, in the order they first
        /// appear.
        /// </summary>
        [Theory]
        [InlineData(1, "Resumen rendición de cuentas consolidado")]
        [InlineData(2, "Balance consolidado del mes")]
        [InlineData(3, "Balance por unidad de gestión del mes")]
        [InlineData(4, "Estado de Resultado consolidado del mes")]
        [InlineData(5, "Estado de Resultado por unidad de gestión del mes")]
        [InlineData(6, "Listado de Ingresos del mes por unidad de gestión")]
        [InlineData(7)]
        [InlineData(12)]
        public void Each_informe_prints_its_own_page_and_no_other(int informe, params string[] pages)
        {
            // Distinct folds repeated pages into one name, as in informe 6, which prints a page
            // per unit. Informes 7 and 12 print no page, which gives an empty sequence equal to
            // their empty params array.
            Assert.Equal(pages, Anterior(informe).RenderedPages.Select(p => p.Name).Distinct());
        }

        /// <summary>
        /// Every printed line of the informe's pages, in order (texts joined by " | "): the page header, then per group the rows with their
        /// debit, credit, debit-balance, credit-balance and accumulated columns, the group totals and the partial sums with their result.
        /// </summary>
        [Theory]
        [InlineData(1, "Resumen rendición de cuentas consolidado | RUT Institución | : | Nombre Institución | Mes/Año de Rendición | 6/2035 | : | : | 76000005-5 | ANTERIOR",
            "CODIGO | CUENTA | SALDO ACUMULADO | MONTO", "3-1-01-01 | VENTAS | 3.200 | 1.200", "3-1-01-02 | DONACIONES | 300 | 300", "3.500 | 1.500",
            "4-1-01-01 | SUELDOS | 250 | 250", "4-1-01-02 | ARRIENDO | 650 | 650", "900 | 900")]
        [InlineData(2, "CUENTA | MOVIMIENTOS | SALDOS | ACUMULADO | DEBITOS | CREDITOS | DEUDOR | ACREEDOR",
            "110101 | CAJA | 1.200 | 900 | 300 |  | 2.300", "110201 | BANCO | 400 | 0 | 400 |  | 400", "TOTAL ACTIVOS | 1.600 | 900 | 2.700",
            "210101 | PROVEEDORES | 0 | 100 |  | 100 | 100", "TOTAL PASIVOS | 0 | 100 | 100",
            "SUMAS PARCIALES | 1.600 | 1.000 | RESULTADO |  | 600")]
        [InlineData(3, "CUENTA | MOVIMIENTOS | SALDOS | ACUMULADO | DEBITOS | CREDITOS | DEUDOR | ACREEDOR",
            "UNIDAD DE GESTION : 51   UNIDAD ESTE", "110101 | CAJA | 800 | 250 | 550 |  | 2.550", "110201 | BANCO | 300 | 0 | 300 |  | 300",
            "TOTAL ACTIVOS | 1.100 | 250 | 2.850", "SUMAS PARCIALES | 1.100 | 250 | RESULTADO |  | 850",
            "UNIDAD DE GESTION : 52   UNIDAD OESTE", "110101 | CAJA | 400 | 650 |  | 250 | 250", "110201 | BANCO | 100 | 0 | 100 |  | 100",
            "TOTAL ACTIVOS | 500 | 650 | 150", "210101 | PROVEEDORES | 0 | 100 |  | 100 | 100", "TOTAL PASIVOS | 0 | 100 | 100",
            "SUMAS PARCIALES | 500 | 750 | RESULTADO | 250 | ")]
        [InlineData(4, "CUENTA | MOVIMIENTOS | ACUMULADO | DEBITOS | CREDITOS",
            "310101 | VENTAS | 0 | 1.200 | -3.200", "310102 | DONACIONES | 0 | 300 | -300", "TOTAL UTILIDADES | 0 | 1.500 | 3.500",
            "410101 | SUELDOS | 250 | 0 | 250", "410102 | ARRIENDO | 650 | 0 | 650", "TOTAL PERDIDAS | 900 | 0 | 900",
            "SUMAS PARCIALES | 900 | 1.500 | RESULTADO | 600 | ")]
        [InlineData(5, "CUENTA | MOVIMIENTOS | ACUMULADO | DEBITOS | CREDITOS",
            "UNIDAD DE GESTION :  51   UNIDAD ESTE", "310101 | VENTAS | 0 | 800 | -2.800", "310102 | DONACIONES | 0 | 300 | -300",
            "TOTAL UTILIDADES | 0 | 1.100 | 3.100", "410101 | SUELDOS | 250 | 0 | 250", "TOTAL PERDIDAS | 250 | 0 | 250",
            "SUMAS PARCIALES | 250 | 1.100 | RESULTADO | 850 | ",
            "UNIDAD DE GESTION :  52   UNIDAD OESTE", "310101 | VENTAS | 0 | 400 | -400", "TOTAL UTILIDADES | 0 | 400 | 400",
            "410102 | ARRIENDO | 650 | 0 | 650", "TOTAL PERDIDAS | 650 | 0 | 650", "SUMAS PARCIALES | 650 | 400 | RESULTADO |  | 250")]
        [InlineData(6, "Listado de Ingresos del mes por unidad de gestión | RUT Institución | : | Nombre Institución | Mes/Año de Rendición | 6/2035 | : | : | UNIDAD DE GESTION | 51   UNIDAD ESTE | : | 76000005-5 | ANTERIOR",
            "CUENTA | N° COMP. | DESCRIPCION | MONTO | FECHA", "310101 | VENTA JUNIO | 502 | 800 | 03-06-2035", "310102 | DONACION | 503 | 300 | 04-06-2035",
            "TOTAL UNIDAD DE GESTION     51 | 1.100",
            "Listado de Ingresos del mes por unidad de gestión | RUT Institución | : | Nombre Institución | Mes/Año de Rendición | 6/2035 | : | : | UNIDAD DE GESTION | 52   UNIDAD OESTE | : | 76000005-5 | ANTERIOR",
            "310101 | VENTA OESTE | 504 | 400 | 05-06-2035", "TOTAL UNIDAD DE GESTION     52 | 400")]
        public void Each_page_prints_its_columns_and_totals_from_the_database(int informe, params string[] lines)
        {
            // Lines with no text are dropped, and each remaining line's Text joins its texts, so
            // an empty column shows as two separators. In informe 1, VENTAS prints 3.200
            // accumulated (2.000 + 800 + 400) and 1.200 for June, and DONACIONES adds 300 to give
            // 3.500 | 1.500.
            var printed = Anterior(informe).RenderedPages.SelectMany(p => p.Lines).Where(l => l.Texts.Count > 0).Select(l => l.Text).ToList();
            // Informes 1 and 6 start with their own header texts instead, so nothing is removed
            // from theirs.
            if (informe >= 2 && informe <= 5) printed.RemoveAt(0);   // the header with today's date and time: see below
            // In informe 2, CAJA has June debits of 800 + 400 = 1.200 and credits of 250 + 650 =
            // 900, a 300 debit balance, and an accumulated 2.300 that includes May's 2.000. SUMAS
            // PARCIALES leaves 1.600 - 1.000 = 600 in the credit RESULTADO column. In informe 3,
            // unit 52's CAJA takes 400 and pays 650, so 250 lands in the credit-balance column and
            // that unit's RESULTADO in the debit one. Informe 4 prints accumulated utilidades rows
            // with a minus sign (-3.200) but its TOTAL UTILIDADES as 3.500.
            Assert.Equal(lines, printed);
        }

        /// <summary>
        /// The header component names differ for each statement layout, and informe 5's names do
        /// not follow the pattern of the other three.
        /// </summary>
        [Theory]
        [InlineData(2, "Text13", "Text14", "Text11", "Text12")]
        [InlineData(3, "Text34", "Text35", "Text32", "Text33")]
        [InlineData(4, "Text67", "Text68", "Text65", "Text66")]
        [InlineData(5, "Text80", "Text85", "Text255", "Text256")]
        public void The_statement_pages_head_with_the_period_and_the_company(int informe, string title, string period, string name, string rut)
        {
            // Single fails if the informe prints more than one page.
            var page = Anterior(informe).RenderedPages.Single();
            Assert.Equal(page.Name, page.GetText(title).Trim());
            // The month prints without a leading zero, followed by the year.
            Assert.Equal("PERIODO : 6/2035", page.GetText(period));
            Assert.Equal("ANTERIOR", page.GetText(name));
            // The company RUT joins its check digit with a hyphen and has no thousands separators.
            Assert.Equal("R.U.T. : 76000005-5", page.GetText(rut));
        }
    }
}
