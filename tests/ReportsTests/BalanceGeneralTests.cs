/*
 * Renders report 001 from its assembly against rows the constructor inserts into the SQL Server
 * test database, then checks the printed texts of its single page. xUnit builds a new instance for
 * every test, so a static flag lets the inserts run only once per process. Balance sets every
 * report parameter for January to March 2031 and renders. Row and Footer pick one printed line and
 * map its component names to their texts, and each fact compares those texts with amounts traced
 * from the inserted vouchers.
 */
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Linq;
using Stimulsoft.Report;
using Xunit;

namespace ReportsTests
{
    /// <summary>The Balance General report (001) rendered from its assembly against test data of period 2031.</summary>
    [Collection("SqlServer")]
    public class BalanceGeneralTests
    {
        /// <summary>
        /// Shared by every instance, so the rows are inserted once even though the constructor runs
        /// before each test.
        /// </summary>
        private static bool loaded;
        private readonly SqlServerFixture sql;

        public BalanceGeneralTests(SqlServerFixture sql)
        {
            this.sql = sql;
            if (loaded) return;
            loaded = true;
            // Seven accounts of 2031 and five two-line vouchers, each with equal debe and haber.
            // Voucher 3105 is dated April, outside the January-to-March range that Balance asks
            // for, so its 9.999 reaches no amount below. FONDO has no voucher line and TRANSITORIA
            // nets to zero, and the filter test relies on both.
            sql.Execute(@"INSERT INTO Registro (rutemp, digemp, empresa, nombre_fantasia) VALUES (76000001, '1', 'EMPRESA DE PRUEBA LTDA', 'PRUEBA')
                INSERT INTO conPlanCuentas (periodo, cuenta, descripcion, Naturaleza, Clase, Subclase, Imputacion) VALUES
                (2031, '100000000', 'ACTIVOS', 1, 0, 0, 0), (2031, '101010001', 'CAJA', 1, 1, 1, 1), (2031, '101010002', 'BANCO', 1, 1, 1, 2),
                (2031, '101010003', 'FONDO', 1, 1, 1, 3), (2031, '101010004', 'TRANSITORIA', 1, 1, 1, 4),
                (2031, '400000000', 'GANANCIAS', 4, 0, 0, 0), (2031, '401010001', 'VENTAS', 4, 1, 1, 1)
                INSERT INTO conComprobantes (tipo, numero, linea, fecha, cuenta, debe, haber, uni_negocio) VALUES
                (1, 3101, 1, '2031-01-10T00:00:00', '101010001', 1000, 0, 1), (1, 3101, 2, '2031-01-10T00:00:00', '401010001', 0, 1000, 1),
                (1, 3102, 1, '2031-02-10T00:00:00', '101010002', 2500, 0, 2), (1, 3102, 2, '2031-02-10T00:00:00', '401010001', 0, 2500, 2),
                (3, 3103, 1, '2031-03-10T00:00:00', '101010002', 300, 0, 1), (3, 3103, 2, '2031-03-10T00:00:00', '101010001', 0, 300, 1),
                (3, 3104, 1, '2031-03-11T00:00:00', '101010004', 50, 0, 1), (3, 3104, 2, '2031-03-11T00:00:00', '101010004', 0, 50, 1),
                (1, 3105, 1, '2031-04-10T00:00:00', '101010001', 9999, 0, 1), (1, 3105, 2, '2031-04-10T00:00:00', '401010001', 0, 9999, 1)");
        }

        /// <summary>
        /// The months are fixed: mesi 1 to mesf 3 of 2031, company 76000001. Each test picks
        /// Acumulado, the unit unineg with its printed name desunineg, and the 0/1 filters
        /// soloconsaldo and soloconmov. The default range 0 to 999999999 takes in every account
        /// code.
        /// </summary>
        private StiReport Balance(int acumulado, int unineg, string desunineg, int soloconsaldo, int soloconmov, string ctaini = "0")
        {
            var report = sql.Report("001_Reports.dll", ("periodo", 2031), ("mesi", 1), ("mesf", 3), ("nombremes", "ENERO"), ("nombremesf", "MARZO"),
                ("Acumulado", acumulado), ("CTAINI", ctaini), ("CTAFIN", "999999999"), ("unineg", unineg), ("desunineg", desunineg),
                ("soloconsaldo", soloconsaldo), ("soloconmov", soloconmov), ("RutEmpresa", "76000001"));
            report.Render();
            return report;
        }

        /// <summary>The printed texts of the detail row of that account, by component name.</summary>
        private static Dictionary<string, string> Row(StiRenderedPage page, string cuenta) =>
            page.Lines.Single(l => l.BandName == "DataFuenteDeDatos1" && l.Texts.Any(t => t.Name == "DataFuenteDeDatos1_cuenta" && t.TextValue == cuenta))
                .Texts.ToDictionary(t => t.Name, t => t.TextValue);

        /// <summary>
        /// Finds the footer of one nature by its Text40 label, which is "TOTAL" plus three spaces
        /// plus the nature's description. Single fails the test when no footer matches or when more
        /// than one does.
        /// </summary>
        private static Dictionary<string, string> Footer(StiRenderedPage page, string nature) =>
            page.Lines.Single(l => l.BandName == "GroupFooterBand2" && l.Texts.Any(t => t.Name == "Text40" && t.TextValue == "TOTAL   " + nature))
                .Texts.ToDictionary(t => t.Name, t => t.TextValue);

        [Fact]
        public void Renders_each_account_and_each_nature_total_from_the_database()
        {
            // unineg -2 with TODAS is the all-units call, so the amounts below add the vouchers of
            // units 1 and 2.
            var page = Balance(0, -2, "TODAS", 0, 0).RenderedPages.Single();

            Assert.Equal("BALANCE GENERAL", page.GetText("Text5").Trim());
            Assert.Equal("Desde: ENERO A MARZO DEL 2031", page.GetText("Text29"));
            Assert.Equal("PRUEBA", page.GetText("Text1"));
            // With no specific unit, the business-unit line prints nothing, so its text is null.
            Assert.Null(page.GetText("Text10"));
            Assert.Equal("Page 1 of 1", page.GetText("Text26"));

            var caja = Row(page, "101010001");
            Assert.Equal("CAJA", caja["DataFuenteDeDatos1_descripcion"]);
            // CAJA has debits of 1.000 from voucher 3101 and credits of 300 from 3103, leaving a
            // balance of 700; thousands print with a "." between them.
            Assert.Equal(new[] { "1.000", "300", "700", "0", "700", "0", "0", "0" },
                new[] { "Text6", "Text9", "Text18", "Text20", "Text21", "Text24", "Text34", "Text35" }.Select(n => caja[n]));
            var ventas = Row(page, "401010001");
            // VENTAS has credits of 1.000 + 2.500 = 3.500 from vouchers 3101 and 3102, and no
            // debit.
            Assert.Equal(new[] { "0", "3.500", "0", "3.500", "0", "0", "0", "3.500" },
                new[] { "Text6", "Text9", "Text18", "Text20", "Text21", "Text24", "Text34", "Text35" }.Select(n => ventas[n]));

            // Each nature's footer holds that nature's own totals, filled in after its group ended.
            var activos = Footer(page, "ACTIVOS");
            // ACTIVOS debits are CAJA 1.000 + BANCO 2.500 + 300 + TRANSITORIA 50 = 3.850. Credits
            // are CAJA 300 + TRANSITORIA 50 = 350, and 3.850 - 350 = 3.500.
            Assert.Equal(new[] { "3.850", "350", "3.500", "0", "3.500", "0", "0", "0" },
                new[] { "Text41", "Text43", "Text42", "Text44", "Text45", "Text46", "Text47", "Text48" }.Select(n => activos[n]));
            var ganancias = Footer(page, "GANANCIAS");
            Assert.Equal(new[] { "0", "3.500", "0", "3.500", "0", "0", "0", "3.500" },
                new[] { "Text41", "Text43", "Text42", "Text44", "Text45", "Text46", "Text47", "Text48" }.Select(n => ganancias[n]));
        }

        [Fact]
        public void Accumulated_title_business_unit_line_and_the_balance_and_movement_filters()
        {
            var all = Balance(0, -2, "TODAS", 0, 0).RenderedPages.Single().GetTexts("DataFuenteDeDatos1_cuenta");
            // Without filters, every detail account of 2031 is listed, FONDO included, but the
            // heading accounts 100000000 and 400000000 are not.
            Assert.Equal(new[] { "101010001", "101010002", "101010003", "101010004", "401010001" }, all);

            // Unit 2 has only voucher 3102, so soloconsaldo 1 leaves just BANCO and VENTAS, the
            // two accounts that voucher moves.
            var page = Balance(1, 2, "SUCURSAL NORTE", 1, 0).RenderedPages.Single();
            Assert.Equal("BALANCE GENERAL ACUMULADO", page.GetText("Text5").Trim());
            Assert.Equal("Unidad de Negocios : SUCURSAL NORTE", page.GetText("Text10"));
            Assert.Equal(new[] { "101010002", "401010001" }, page.GetTexts("DataFuenteDeDatos1_cuenta"));
            Assert.Equal("2.500", Row(page, "101010002")["Text6"]);

            var moved = Balance(0, -2, "TODAS", 0, 1).RenderedPages.Single().GetTexts("DataFuenteDeDatos1_cuenta");
            // soloconmov 1 drops FONDO, the one account with no voucher line in the range.
            Assert.Equal(new[] { "101010001", "101010002", "101010004", "401010001" }, moved);
            var withBalance = Balance(0, -2, "TODAS", 1, 0).RenderedPages.Single().GetTexts("DataFuenteDeDatos1_cuenta");
            // soloconsaldo 1 also drops TRANSITORIA, whose 50 debit and 50 credit net to zero.
            Assert.Equal(new[] { "101010001", "101010002", "401010001" }, withBalance);
        }

        [Fact]
        public void An_empty_account_bound_is_a_syntax_error_of_the_report_command()
        {
            // An empty CTAINI makes SQL Server reject the report's command with error 102,
            // incorrect syntax, and the SqlException passes out of Render through Balance.
            var error = Assert.Throws<SqlException>(() => Balance(0, -2, "TODAS", 0, 0, ctaini: ""));
            Assert.Equal(102, error.Number);
        }
    }
}
