/*
 * Renders report 003 against May 2032 data that the constructor inserts once, and checks page
 * names, printed lines and single columns for each informe. Rendicion fixes Mes 5, the company and
 * the two titles, and lets a test choose Informe, the account cuenta (410101 by default) and the
 * unit unegocio (0 by default). AssertLines looks for the expected lines as an ordered subsequence
 * of every page's line texts, so other lines may lie between them. The facts after the theories
 * trace single totals from the voucher rows, and one test loads the assemblies without rendering.
 */
using System.Linq;
using Stimulsoft.Report;
using Xunit;

namespace ReportsTests
{
    /// <summary>
    /// The Rendición de cuentas report (003) rendered from its assembly against test data of May 2032 (codes N-C-SS-II, nature 3
    /// utilidades, 4 pérdidas): two business
    /// units, a fixed fund with its cuentadante, vouchers of every tipo. Totals fed in a group header's Rendering
    /// (Sum(GroupHeaderBandN, …)) add every data row of their group.
    /// </summary>
    [Collection("SqlServer")]
    public class RendicionTests
    {
        /// <summary>
        /// Static, because xUnit builds a new instance for each test; the flag keeps the rows to
        /// one insert per process.
        /// </summary>
        private static bool loaded;
        private readonly SqlServerFixture sql;

        public RendicionTests(SqlServerFixture sql)
        {
            this.sql = sql;
            if (loaded) return;
            loaded = true;
            // April holds the fund's opening, voucher 3-201 moving 1.000 from CAJA to FONDO FIJO
            // OFICINA, and a 5.000 sale; both reach only accumulated and opening amounts, and May
            // holds everything else. Fund expenses 2-203 and 2-204 carry the cuentadante's ctacte
            // and a document type and number (39/901 and 33/902).
            sql.Execute(@"INSERT INTO Registro (rutemp, digemp, empresa, nombre_fantasia) VALUES (76000002, '2', 'FUNDACION DE PRUEBA', 'RENDICION')
                INSERT INTO conUnidadNegocio (uni_negocio, descripcion) VALUES (21, 'UNIDAD NORTE'), (22, 'UNIDAD SUR')
                INSERT INTO conCtacte (rutcte, digcte, nomcte) VALUES (76000021, '1', 'JUAN CUENTADANTE')
                INSERT INTO conPlanCuentas (periodo, cuenta, descripcion, Naturaleza, Clase, Subclase, Imputacion) VALUES
                (2032, '100000', 'ACTIVOS', 1, 0, 0, 0), (2032, '110101', 'CAJA', 1, 1, 1, 1), (2032, '110102', 'FONDO FIJO OFICINA', 1, 1, 1, 2),
                (2032, '200000', 'PASIVOS', 2, 0, 0, 0), (2032, '210101', 'PROVEEDORES', 2, 1, 1, 1),
                (2032, '300000', 'UTILIDADES', 3, 0, 0, 0), (2032, '310101', 'VENTAS', 3, 1, 1, 1), (2032, '310102', 'DONACIONES', 3, 1, 1, 2),
                (2032, '400000', 'PERDIDAS', 4, 0, 0, 0), (2032, '410101', 'SUELDOS', 4, 1, 1, 1), (2032, '410102', 'MATERIALES', 4, 1, 1, 2)
                INSERT INTO conComprobantes (tipo, numero, linea, fecha, cuenta, debe, haber, glosa_linea, uni_negocio, ctacte, tipo_docto, num_docto) VALUES
                (3, 201, 1, '2032-04-02T00:00:00', '110102', 1000, 0, 'APERTURA FONDO', 21, 76000021, NULL, NULL),
                (3, 201, 2, '2032-04-02T00:00:00', '110101', 0, 1000, 'APERTURA FONDO', 21, NULL, NULL, NULL),
                (1, 201, 1, '2032-04-10T00:00:00', '110101', 5000, 0, 'VENTA ABRIL', 21, NULL, NULL, NULL),
                (1, 201, 2, '2032-04-10T00:00:00', '310101', 0, 5000, 'VENTA ABRIL', 21, NULL, NULL, NULL),
                (1, 202, 1, '2032-05-03T00:00:00', '110101', 1000, 0, 'VENTA MAYO', 21, NULL, NULL, NULL),
                (1, 202, 2, '2032-05-03T00:00:00', '310101', 0, 1000, 'VENTA MAYO', 21, NULL, NULL, NULL),
                (1, 203, 1, '2032-05-04T00:00:00', '110101', 500, 0, 'DONACION MAYO', 21, NULL, NULL, NULL),
                (1, 203, 2, '2032-05-04T00:00:00', '310102', 0, 500, 'DONACION MAYO', 21, NULL, NULL, NULL),
                (1, 204, 1, '2032-05-05T00:00:00', '110101', 700, 0, 'VENTA MAYO SUR', 22, NULL, NULL, NULL),
                (1, 204, 2, '2032-05-05T00:00:00', '310101', 0, 700, 'VENTA MAYO SUR', 22, NULL, NULL, NULL),
                (2, 201, 1, '2032-05-10T00:00:00', '410101', 300, 0, 'SUELDOS MAYO', 21, NULL, NULL, NULL),
                (2, 201, 2, '2032-05-10T00:00:00', '110101', 0, 300, 'SUELDOS MAYO', 21, NULL, NULL, NULL),
                (2, 202, 1, '2032-05-12T00:00:00', '410101', 200, 0, 'SUELDOS MAYO SUR', 22, NULL, NULL, NULL),
                (2, 202, 2, '2032-05-12T00:00:00', '110101', 0, 200, 'SUELDOS MAYO SUR', 22, NULL, NULL, NULL),
                (2, 203, 1, '2032-05-15T00:00:00', '410102', 40, 0, 'BOLETA LIBRERIA', 21, 76000021, 39, 901),
                (2, 203, 2, '2032-05-15T00:00:00', '110102', 0, 40, 'BOLETA LIBRERIA', 21, 76000021, NULL, NULL),
                (2, 204, 1, '2032-05-20T00:00:00', '410102', 60, 0, 'FACTURA FERRETERIA', 21, 76000021, 33, 902),
                (2, 204, 2, '2032-05-20T00:00:00', '110102', 0, 60, 'FACTURA FERRETERIA', 21, 76000021, NULL, NULL),
                (3, 202, 1, '2032-05-25T00:00:00', '110102', 100, 0, 'REPOSICION FONDO', 21, 76000021, NULL, NULL),
                (3, 202, 2, '2032-05-25T00:00:00', '110101', 0, 100, 'REPOSICION FONDO', 21, NULL, NULL, NULL),
                (3, 203, 1, '2032-05-26T00:00:00', '110101', 50, 0, 'PRESTAMO', 22, NULL, NULL, NULL),
                (3, 203, 2, '2032-05-26T00:00:00', '210101', 0, 50, 'PRESTAMO', 22, NULL, NULL, NULL)");
        }

        /// <summary>The report rendered as the add-on sets it up.</summary>
        private StiReport Rendicion(int informe, long cuenta = 410101, int unegocio = 0)
        {
            // cuenta is a long account code, and 0 takes in any account, as the payroll test
            // shows. titulo1 and titulo2 print on the centralization page.
            var report = sql.Report("003_Reports.dll", ("Informe", informe), ("Mes", 5), ("Periodo", 2032), ("RutEmpresa", "76000002"),
                ("cuenta", cuenta), ("unegocio", unegocio), ("titulo1", "CENTRALIZACION"), ("titulo2", "REMUNERACIONES"));
            report.Render();
            return report;
        }

        /// <summary>Each expected line (texts joined by " | ") is printed, in this order, among the report's lines.</summary>
        private static void AssertLines(StiReport report, params string[] expected)
        {
            var lines = report.RenderedPages.SelectMany(p => p.LineTexts).ToList();
            // at is the first line index still open to a match.
            int at = 0;
            foreach (var line in expected)
            {
                // IndexOf searches from at, so the expected lines must print in this order. A line
                // expected twice needs two printed copies.
                int found = lines.IndexOf(line, at);
                Assert.True(found >= 0, $"'{line}' is not printed after line {at} of:\n{string.Join("\n", lines)}");
                at = found + 1;
            }
        }

        /// <summary>
        /// Informe 12 prints two distinct pages, and informe 10 prints none.
        /// </summary>
        [Theory]
        [InlineData(1, "Resumen rendición de cuentas consolidado")]
        [InlineData(2, "Balance consolidado del mes")]
        [InlineData(3, "Balance por unidad de gestión del mes")]
        [InlineData(4, "Estado de Resultado consolidado del mes")]
        [InlineData(5, "Estado de Resultado por unidad de gestión del mes")]
        [InlineData(6, "Listado de Ingresos del mes por unidad de gestión")]
        [InlineData(7, "Listado de Gastos del mes por unidad de gestión")]
        [InlineData(8, "Listado de Traspasos del mes por unidad de gestión")]
        [InlineData(9, "Centralización de Remuneraciones Consolidado")]
        [InlineData(12, "Formulario de rendición de fondo fijo por unidad de gestión - Detalle",
            "Formulario de rendición de fondo fijo por unidad de gestión - Resumen")]
        [InlineData(10)]
        public void Each_informe_prints_its_own_pages_and_no_other(int informe, params string[] pages)
        {
            var report = Rendicion(informe);
            Assert.Equal(pages, report.RenderedPages.Select(p => p.Name).Distinct());
        }

        [Theory]
        [InlineData(1, "Resumen rendición de cuentas consolidado | RUT Institución | : | Nombre Institución | Mes/Año de Rendición | 5/2032 | : | : | 76000002-2 | RENDICION",
            "3-1-01-01 | VENTAS | 6.700 | 1.700", "3-1-01-02 | DONACIONES | 500 | 500", "7.200 | 2.200",
            "4-1-01-01 | SUELDOS | 500 | 500", "4-1-01-02 | MATERIALES | 100 | 100", "600 | 600")]
        [InlineData(6, "310101 | VENTA MAYO | 202 | 1.000 | 03-05-2032", "310102 | DONACION MAYO | 203 | 500 | 04-05-2032",
            "TOTAL UNIDAD DE GESTION     21 | 1.500", "310101 | VENTA MAYO SUR | 204 | 700 | 05-05-2032", "TOTAL UNIDAD DE GESTION     22 | 700")]
        [InlineData(7, "410101 | SUELDOS MAYO | 201 | 300 | 10-05-2032", "410102 | BOLETA LIBRERIA | 203 | 40 | 15-05-2032",
            "410102 | FACTURA FERRETERIA | 204 | 60 | 20-05-2032", "TOTAL UNIDAD DE GESTION     21 | 400",
            "410101 | SUELDOS MAYO SUR | 202 | 200 | 12-05-2032", "TOTAL UNIDAD DE GESTION     22 | 200")]
        [InlineData(8, "110102 | REPOSICION FONDO | 202 | 100 | 25-05-2032", "TOTAL UNIDAD DE GESTION     21 | 100",
            "110101 | PRESTAMO | 203 | 50 | 26-05-2032", "TOTAL UNIDAD DE GESTION     22 | 50")]
        [InlineData(9, "CENTRALIZACION | PERIODO : 5/2032 | REMUNERACIONES", "1-1-01-01 | CAJA | 0 | 300", "1-1-01-01 | CAJA | 0 | 200",
            "4-1-01-01 | SUELDOS | 300 | 0", "4-1-01-01 | SUELDOS | 200 | 0", "500 | 500 | TOTAL")]
        [InlineData(12, "UNIDAD DE GESTION : | 21   UNIDAD NORTE", "CUENTA : | 110102   FONDO FIJO OFICINA", "CUENTADANTE : | 76.000.021 | JUAN CUENTADANTE",
            "15-05-2032 | 901 | BOLETA LIBRERIA | 410102 | 40 | 39", "20-05-2032 | 902 | FACTURA FERRETERIA | 410102 | 60 | 33", "100 | TOTAL COMPROBANTE :",
            "15-05-2032 | 203 | BOLETA LIBRERIA | 0 | 40 | 960 | 2 | 1.000", "TOTAL CUENTADANTE : | 100 | 100")]
        public void Each_page_prints_its_rows_and_group_totals_from_the_database(int informe, params string[] lines)
        {
            // Informe 1: VENTAS accumulates 5.000 (April) + 1.000 + 700 = 6.700, with 1.700 for
            // the month, and MATERIALES is 40 + 60 = 100. Informe 9 with cuenta 410101 lists both
            // sides of vouchers 2-201 and 2-202, the ones with a line on SUELDOS, while fund
            // vouchers 2-203 and 2-204 stay out. Informe 8 leaves out April's 3-201. In informe
            // 12's summary, 960 is the 1.000 opening less 40.
            AssertLines(Rendicion(informe), lines);
        }

        [Fact]
        public void The_fixed_fund_balance_runs_from_the_balance_before_the_month()
        {
            // The hidden opening row (linea 0) brings the April balance of 1.000, which INICIAL shows once; each line adds debe - haber.
            var resumen = Rendicion(12).RenderedPages.Single(p => p.Name.EndsWith("Resumen"));
            // The balance starts at 1.000 and runs 1.000 - 40 = 960, then 960 - 60 = 900, then 900
            // + 100 from REPOSICION 3-202 = 1.000.
            Assert.Equal(new[] { "960", "900", "1.000" }, resumen.GetTexts("Text244"));
            Assert.Equal(new[] { "1.000", "", "" }, resumen.GetTexts("Text250"));
        }

        [Fact]
        public void The_data_sources_find_the_registered_database()
        {
            // The sources' connection name is the one the dictionary registers.
            var report = Rendicion(2);
            // Informe 2 is rendered first, then every data source of the report is checked, not
            // only the ones this informe prints.
            Assert.All(report.DataSources, s => Assert.NotNull(report.Dictionary.Databases[s.NameInSource]));
        }

        [Theory]
        [InlineData("001_Reports.dll")]
        [InlineData("002_Reports.dll")]
        [InlineData("003_Reports.dll")]
        public void The_shipped_connections_hold_no_account_or_password(string assembly)
        {
            // The add-on gives every database its StrCon; the report's own connection names no login.
            var report = StiReport.GetReportFromAssembly(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, assembly));
            // (?i) makes the match case-insensitive, so "User ID" or "PASSWORD" in any case fails
            // the test.
            Assert.All(report.Dictionary.Databases, d => Assert.DoesNotMatch("(?i)user id|password", d.ConnectionString));
        }

        [Fact]
        public void The_consolidated_balance_prints_a_negative_monthly_saldo()
        {
            // The month's saldo keeps its sign like the other pages'.
            AssertLines(Rendicion(2), "110101 | CAJA | 1.650 | 5.650", "110102 | FONDO FIJO OFICINA | 0 | 1.000", "TOTAL ACTIVOS | 1.650 | 6.650",
                "210101 | PROVEEDORES | -50 | -50", "TOTAL PASIVOS | -50 | -50", "SALDO DEL EJERCICIO | 1.600 | 6.600");
        }

        [Fact]
        public void The_balance_by_unit_totals_add_its_own_rows()
        {
            // SUMAS PARCIALES and SALDO DEL EJERCICIO read sp_lannevex_3, not sp_lannevex_2.
            AssertLines(Rendicion(3), "UNIDAD DE GESTION : 21   UNIDAD NORTE", "TOTAL ACTIVOS | 1.100 | 6.100", "SUMAS PARCIALES | 1.100 | 6.100",
                "UNIDAD DE GESTION : 22   UNIDAD SUR", "TOTAL ACTIVOS | 550 | 550", "TOTAL PASIVOS | -50 | -50", "SUMAS PARCIALES | 500 | 500",
                "SALDO DEL EJERCICIO | 1.600 | 6.600");
        }

        [Fact]
        public void The_income_statement_totals_add_its_own_rows()
        {
            // SALDO DEL EJERCICIO reads sp_lannevex_4, not sp_lannevex_2.
            var report = Rendicion(4);
            // Utilidades for May are -(1.000 + 500 + 700) = -2.200 and pérdidas are 300 + 200 + 40
            // + 60 = 600, giving -1.600. The accumulated -6.600 also takes away April's 5.000
            // sale.
            AssertLines(report, "310102 | DONACIONES | -500 | -500", "410101 | SUELDOS | 500 | 500", "SALDO DEL EJERCICIO | -1.600 | -6.600");
            // Text40 prints each nature's monthly total, utilidades first.
            Assert.Equal(new[] { "-2.200", "600" }, report.RenderedPages[0].GetTexts("Text40"));
        }

        [Fact]
        public void The_income_statement_by_unit_totals_add_its_own_rows()
        {
            // The unit's saldo (Text50) and SALDO DEL EJERCICIO add the rows of sp_lannevex_5.
            var report = Rendicion(5);
            // Unit 21 has utilidades of -1.500 for May (-6.500 with April) and pérdidas of 300 +
            // 40 + 60 = 400, giving -1.100 | -6.100. Unit 22 has -700 + 200 = -500.
            AssertLines(report, "UNIDAD DE GESTION :  21   UNIDAD NORTE", "SALDO DEL EJERCICIO | -1.100 | -6.100",
                "UNIDAD DE GESTION :  22   UNIDAD SUR", "SALDO DEL EJERCICIO | -500 | -500", "SALDO DEL EJERCICIO | -1.600 | -6.600");
            // Text56 prints each nature's accumulated total unit by unit: -6.500 and 400 for unit
            // 21, then -700 and 200 for unit 22.
            Assert.Equal(new[] { "-6.500", "400", "-700", "200" }, report.RenderedPages[0].GetTexts("Text56"));
        }

        [Fact]
        public void The_payroll_centralization_groups_by_its_own_voucher_tipo()
        {
            // Every voucher of unit 22 ('0': any account), one group and total per tipo.
            var report = Rendicion(9, cuenta: 0, unegocio: 22);
            // Unit 22 has one voucher of each tipo: sale 1-204 (700), payroll 2-202 (200) and loan
            // 3-203 (50). Each has equal debit and credit sides, and the footers print in tipo
            // order.
            Assert.Equal(new[] { "700 | 700 | TOTAL", "200 | 200 | TOTAL", "50 | 50 | TOTAL" },
                report.RenderedPages.SelectMany(p => p.Lines).Where(l => l.BandName == "GroupFooterBand17").Select(l => l.Text));
        }
    }
}
