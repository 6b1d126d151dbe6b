/*
 * Declares typed row readers for a set of stored-procedure data sources on the report, plus the
 * handlers that build each procedure call. Each nested StiSqlSource subclass names its procedure
 * and connection in its constructor. It exposes one read-only property per result column, which
 * converts the current row's value by column name with StiReport.ChangeType. The Get..._SqlCommand
 * methods write the command text and copy Mes and Periodo, and RutEmpresa, cuenta and unegocio
 * where used, into named parameters. The constructors pass an empty command string, so each
 * source's query text comes from its handler.
 */
#region StiReport Editor generated code - do not modify
namespace Reports
{
    using System;
    using System.Windows.Forms;
    using System.Data;
    using System.ComponentModel;
    using Stimulsoft.Controls;
    using Stimulsoft.Report;
    using Stimulsoft.Report.Dialogs;
    using Stimulsoft.Report.Components;
    
    public partial class Report : Stimulsoft.Report.StiReport
    {
        #region Report2 Designer generated code


        /// <summary>
        /// Reads the sp_lannevex_1 result set through the shared connection with a 30-second command
        /// timeout; each property converts one column by name.
        /// </summary>
        public class sp_lannevex_1DataSource : Stimulsoft.Report.Dictionary.StiSqlSource
        {
            /// <summary>
            /// The arguments are the connection name, the procedure name used as both source name
            /// and alias, an empty command text, two connection flags and the 30-second timeout.
            /// Getsp_lannevex_1_SqlCommand later overwrites the command text. Every other source in
            /// this file repeats the same pattern with its own procedure name.
            /// </summary>
            public sp_lannevex_1DataSource() : 
                    base("ConexiónPeldarexAlremex", "sp_lannevex_1", "sp_lannevex_1", "", true, false, 30)
            {
            }
            /// <summary>
            /// Each getter looks the column up by its exact name in the current row. If the
            /// procedure renames or drops a column, only the matching property fails, and only when
            /// it is read.
            /// </summary>
            public virtual int mes
            {
                get
                {
                    // ChangeType turns the value into an int before the cast. The outer cast only
                    // unboxes that result, so a provider type such as a smallint or numeric still
                    // ends up as int.
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["mes"], typeof(int), true)));
                }
            }
            public virtual int periodo
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["periodo"], typeof(int), true)));
                }
            }
            /// <summary>
            /// tipo is an int code read as it comes from the procedure. Sources 6, 7, 8 and 13 also
            /// read a tipo column as int.
            /// </summary>
            public virtual int tipo
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["tipo"], typeof(int), true)));
                }
            }
            public virtual int cuenta
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["cuenta"], typeof(int), true)));
                }
            }
            /// <summary>
            /// descripcion is read as string here and in every other source in this file.
            /// </summary>
            public virtual string descripcion
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["descripcion"], typeof(string), true)));
                }
            }
            public virtual int saldo
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["saldo"], typeof(int), true)));
                }
            }
            /// <summary>
            /// acumulado is read as long while saldo is int, so this source returns whole-number
            /// amounts, unlike the decimal amounts in sp_lannevex_2 onward.
            /// </summary>
            public virtual long acumulado
            {
                get
                {
                    return ((long)(Stimulsoft.Report.StiReport.ChangeType(this["acumulado"], typeof(long), true)));
                }
            }
        }


        /// <summary>
        /// Account-level rows in which debe, haber, saldo and acumulado are all read as decimal,
        /// next to the int code naturaleza.
        /// </summary>
        public class sp_lannevex_2DataSource : Stimulsoft.Report.Dictionary.StiSqlSource
        {
            /// <summary>
            /// Filled through Getsp_lannevex_2_SqlCommand, which passes a fixed third argument of 1
            /// after month and period.
            /// </summary>
            public sp_lannevex_2DataSource() : 
                    base("ConexiónPeldarexAlremex", "sp_lannevex_2", "sp_lannevex_2", "", true, false, 30)
            {
            }
            /// <summary>
            /// naturaleza is read as int in sources 2 through 5, the only sources here that carry
            /// it.
            /// </summary>
            public virtual int naturaleza
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["naturaleza"], typeof(int), true)));
                }
            }
            /// <summary>
            /// The account is text here, while sp_lannevex_1 reads cuenta as int; the two sources do
            /// not share one account type.
            /// </summary>
            public virtual string cuenta
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["cuenta"], typeof(string), true)));
                }
            }
            public virtual string descripcion
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["descripcion"], typeof(string), true)));
                }
            }
            /// <summary>
            /// decimal keeps the amounts exact. Sums such as debe minus haber across many rows do
            /// not pick up binary rounding, unlike the double ACUMULADO of sources 4 and 5.
            /// </summary>
            public virtual decimal debe
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["debe"], typeof(decimal), true)));
                }
            }
            public virtual decimal haber
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["haber"], typeof(decimal), true)));
                }
            }
            public virtual decimal saldo
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["saldo"], typeof(decimal), true)));
                }
            }
            /// <summary>
            /// This running total is decimal, the same type as debe, haber and saldo in this
            /// source. Expressions that combine them need no conversion.
            /// </summary>
            public virtual decimal acumulado
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["acumulado"], typeof(decimal), true)));
                }
            }
        }

        
        /// <summary>
        /// Same account columns as sp_lannevex_2 plus the business unit code and its description.
        /// </summary>
        public class sp_lannevex_3DataSource : Stimulsoft.Report.Dictionary.StiSqlSource
        {
            /// <summary>
            /// Filled through Getsp_lannevex_3_SqlCommand with month, period and the literal 1.
            /// </summary>
            public sp_lannevex_3DataSource() : 
                    base("ConexiónPeldarexAlremex", "sp_lannevex_3", "sp_lannevex_3", "", true, false, 30)
            {
            }
            public virtual int naturaleza
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["naturaleza"], typeof(int), true)));
                }
            }
            /// <summary>
            /// cuenta is text, as in every source here except sp_lannevex_1.
            /// </summary>
            public virtual string cuenta
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["cuenta"], typeof(string), true)));
                }
            }
            public virtual string descripcion
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["descripcion"], typeof(string), true)));
                }
            }
            public virtual decimal debe
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["debe"], typeof(decimal), true)));
                }
            }
            public virtual decimal haber
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["haber"], typeof(decimal), true)));
                }
            }
            public virtual decimal saldo
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["saldo"], typeof(decimal), true)));
                }
            }
            /// <summary>
            /// uni_negocio is int here and in sources 5, 6, 7, 8, 12 and 13. Values from these
            /// sources can be compared or grouped on it without conversion.
            /// </summary>
            public virtual int uni_negocio
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["uni_negocio"], typeof(int), true)));
                }
            }
            /// <summary>
            /// desc_unineg is read only in sources 3 and 5. The sources from 6 onward read
            /// uni_negocio next to descripcion instead.
            /// </summary>
            public virtual string desc_unineg
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["desc_unineg"], typeof(string), true)));
                }
            }
            /// <summary>
            /// The column name passed to the indexer is the upper-case string ACUMULADO, while
            /// sp_lannevex_2 passes lower-case acumulado. Any rename in the procedure must keep the
            /// exact spelling this getter uses.
            /// </summary>
            public virtual decimal ACUMULADO
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["ACUMULADO"], typeof(decimal), true)));
                }
            }
        }

        
        /// <summary>
        /// Same account columns as sp_lannevex_2, with no business unit, but the running total is
        /// read as double instead of decimal.
        /// </summary>
        public class sp_lannevex_4DataSource : Stimulsoft.Report.Dictionary.StiSqlSource
        {
            /// <summary>
            /// Filled through Getsp_lannevex_4_SqlCommand, whose call also ends with a literal 1.
            /// </summary>
            public sp_lannevex_4DataSource() : 
                    base("ConexiónPeldarexAlremex", "sp_lannevex_4", "sp_lannevex_4", "", true, false, 30)
            {
            }
            public virtual int naturaleza
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["naturaleza"], typeof(int), true)));
                }
            }
            public virtual string cuenta
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["cuenta"], typeof(string), true)));
                }
            }
            public virtual string descripcion
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["descripcion"], typeof(string), true)));
                }
            }
            public virtual decimal debe
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["debe"], typeof(decimal), true)));
                }
            }
            public virtual decimal haber
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["haber"], typeof(decimal), true)));
                }
            }
            public virtual decimal saldo
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["saldo"], typeof(decimal), true)));
                }
            }
            /// <summary>
            /// Because ACUMULADO is double while debe, haber and saldo are decimal, C# will not mix
            /// them implicitly in one expression. An expression such as saldo + ACUMULADO must
            /// convert one side, for example saldo + (decimal)ACUMULADO.
            /// </summary>
            public virtual double ACUMULADO
            {
                get
                {
                    return ((double)(Stimulsoft.Report.StiReport.ChangeType(this["ACUMULADO"], typeof(double), true)));
                }
            }
        }

        
        /// <summary>
        /// Per-business-unit account totals with a double running total, like sp_lannevex_4.
        /// </summary>
        public class sp_lannevex_5DataSource : Stimulsoft.Report.Dictionary.StiSqlSource
        {
            /// <summary>
            /// Filled through Getsp_lannevex_5_SqlCommand, whose command text spans two lines but
            /// still passes 1 as the third argument.
            /// </summary>
            public sp_lannevex_5DataSource() : 
                    base("ConexiónPeldarexAlremex", "sp_lannevex_5", "sp_lannevex_5", "", true, false, 30)
            {
            }
            public virtual int naturaleza
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["naturaleza"], typeof(int), true)));
                }
            }
            public virtual string cuenta
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["cuenta"], typeof(string), true)));
                }
            }
            public virtual string descripcion
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["descripcion"], typeof(string), true)));
                }
            }
            public virtual decimal debe
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["debe"], typeof(decimal), true)));
                }
            }
            public virtual decimal haber
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["haber"], typeof(decimal), true)));
                }
            }
            public virtual decimal saldo
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["saldo"], typeof(decimal), true)));
                }
            }
            /// <summary>
            /// Business unit code as int, in the same column position and type as sp_lannevex_3.
            /// </summary>
            public virtual int uni_negocio
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["uni_negocio"], typeof(int), true)));
                }
            }
            public virtual string desc_unineg
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["desc_unineg"], typeof(string), true)));
                }
            }
            /// <summary>
            /// Read as double, like sp_lannevex_4. The same explicit conversion applies when it is
            /// combined with the decimal columns of this source.
            /// </summary>
            public virtual double ACUMULADO
            {
                get
                {
                    return ((double)(Stimulsoft.Report.StiReport.ChangeType(this["ACUMULADO"], typeof(double), true)));
                }
            }
        }

        
        /// <summary>
        /// Line-level rows holding a business unit, a type code, a date, a number, a line text, an
        /// account and a single decimal monto. There are no separate debe and haber columns.
        /// </summary>
        public class sp_lannevex_6DataSource : Stimulsoft.Report.Dictionary.StiSqlSource
        {
            /// <summary>
            /// Filled through Getsp_lannevex_6_SqlCommand, which binds only month and period.
            /// </summary>
            public sp_lannevex_6DataSource() : 
                    base("ConexiónPeldarexAlremex", "sp_lannevex_6", "sp_lannevex_6", "", true, false, 30)
            {
            }
            public virtual int uni_negocio
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["uni_negocio"], typeof(int), true)));
                }
            }
            /// <summary>
            /// This source reads only descripcion beside uni_negocio. Sources 3 and 5 read both
            /// descripcion and desc_unineg.
            /// </summary>
            public virtual string descripcion
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["descripcion"], typeof(string), true)));
                }
            }
            public virtual int tipo
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["tipo"], typeof(int), true)));
                }
            }
            /// <summary>
            /// fecha is converted to DateTime by ChangeType, as in sources 7, 8, 12 and 13.
            /// </summary>
            public virtual System.DateTime fecha
            {
                get
                {
                    return ((System.DateTime)(Stimulsoft.Report.StiReport.ChangeType(this["fecha"], typeof(System.DateTime), true)));
                }
            }
            /// <summary>
            /// numero is long here and in sources 7, 8, 12 and 13. Values above int.MaxValue,
            /// 2147483647, still fit without overflow.
            /// </summary>
            public virtual long numero
            {
                get
                {
                    return ((long)(Stimulsoft.Report.StiReport.ChangeType(this["numero"], typeof(long), true)));
                }
            }
            public virtual string glosa_linea
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["glosa_linea"], typeof(string), true)));
                }
            }
            public virtual string cuenta
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["cuenta"], typeof(string), true)));
                }
            }
            /// <summary>
            /// Each row carries one decimal amount. A total over monto is a plain sum of this
            /// column rather than a difference of two columns.
            /// </summary>
            public virtual decimal monto
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["monto"], typeof(decimal), true)));
                }
            }
        }

        
        /// <summary>
        /// Same column layout as sp_lannevex_6, so report bands can be shared or copied between
        /// them.
        /// </summary>
        public class sp_lannevex_7DataSource : Stimulsoft.Report.Dictionary.StiSqlSource
        {
            /// <summary>
            /// Filled through Getsp_lannevex_7_SqlCommand with month and period only.
            /// </summary>
            public sp_lannevex_7DataSource() : 
                    base("ConexiónPeldarexAlremex", "sp_lannevex_7", "sp_lannevex_7", "", true, false, 30)
            {
            }
            public virtual int uni_negocio
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["uni_negocio"], typeof(int), true)));
                }
            }
            public virtual string descripcion
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["descripcion"], typeof(string), true)));
                }
            }
            public virtual int tipo
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["tipo"], typeof(int), true)));
                }
            }
            public virtual System.DateTime fecha
            {
                get
                {
                    return ((System.DateTime)(Stimulsoft.Report.StiReport.ChangeType(this["fecha"], typeof(System.DateTime), true)));
                }
            }
            public virtual long numero
            {
                get
                {
                    return ((long)(Stimulsoft.Report.StiReport.ChangeType(this["numero"], typeof(long), true)));
                }
            }
            public virtual string glosa_linea
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["glosa_linea"], typeof(string), true)));
                }
            }
            public virtual string cuenta
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["cuenta"], typeof(string), true)));
                }
            }
            public virtual decimal monto
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["monto"], typeof(decimal), true)));
                }
            }
        }

        
        /// <summary>
        /// Same column layout as sp_lannevex_6 and sp_lannevex_7.
        /// </summary>
        public class sp_lannevex_8DataSource : Stimulsoft.Report.Dictionary.StiSqlSource
        {
            /// <summary>
            /// Filled through Getsp_lannevex_8_SqlCommand with month and period only.
            /// </summary>
            public sp_lannevex_8DataSource() : 
                    base("ConexiónPeldarexAlremex", "sp_lannevex_8", "sp_lannevex_8", "", true, false, 30)
            {
            }
            public virtual int uni_negocio
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["uni_negocio"], typeof(int), true)));
                }
            }
            public virtual string descripcion
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["descripcion"], typeof(string), true)));
                }
            }
            public virtual int tipo
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["tipo"], typeof(int), true)));
                }
            }
            public virtual System.DateTime fecha
            {
                get
                {
                    return ((System.DateTime)(Stimulsoft.Report.StiReport.ChangeType(this["fecha"], typeof(System.DateTime), true)));
                }
            }
            public virtual long numero
            {
                get
                {
                    return ((long)(Stimulsoft.Report.StiReport.ChangeType(this["numero"], typeof(long), true)));
                }
            }
            public virtual string glosa_linea
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["glosa_linea"], typeof(string), true)));
                }
            }
            public virtual string cuenta
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["cuenta"], typeof(string), true)));
                }
            }
            /// <summary>
            /// Same decimal monto as sources 6 and 7. Layouts that total monto work alike on all
            /// three.
            /// </summary>
            public virtual decimal monto
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["monto"], typeof(decimal), true)));
                }
            }
        }
        
        /// <summary>
        /// Runs before sp_lannevex_1 is filled and rewrites its command text and parameter values
        /// from the report variables each time.
        /// </summary>
        public void Getsp_lannevex_1_SqlCommand(object sender, System.EventArgs e)
        {
            // The placeholders @mes and @periodo in this text must match the parameter names
            // looked up on the next two lines. Renaming one side alone leaves a placeholder
            // unbound.
            sp_lannevex_1.SqlCommand = "execute sp_lannevex_1 @mes, @periodo";
            // The indexer lookup expects @mes and @periodo to already exist in the collection.
            // Unlike Getsp_Registro_Sel_SqlCommand and Getsp_lannevex_9_SqlCommand, this handler
            // never adds them.
            sp_lannevex_1.Parameters["@mes"].ParameterValue = Mes;
            sp_lannevex_1.Parameters["@periodo"].ParameterValue = Periodo;
        }
        
        public void Getsp_lannevex_2_SqlCommand(object sender, System.EventArgs e)
        {
            // The 1 is part of the command text, not a bound parameter, so report variables cannot
            // change it.
            sp_lannevex_2.SqlCommand = "execute sp_lannevex_2 @mes, @periodo,1";
            sp_lannevex_2.Parameters["@mes"].ParameterValue = Mes;
            sp_lannevex_2.Parameters["@periodo"].ParameterValue = Periodo;
        }
        public void Getsp_lannevex_3_SqlCommand(object sender, System.EventArgs e)
        {
            // As with sp_lannevex_2, the third argument is fixed at 1.
            sp_lannevex_3.SqlCommand = "execute sp_lannevex_3 @mes, @periodo,1";
            sp_lannevex_3.Parameters["@mes"].ParameterValue = Mes;
            sp_lannevex_3.Parameters["@periodo"].ParameterValue = Periodo;
        }
        
        /// <summary>
        /// Same shape as the sp_lannevex_2 and sp_lannevex_3 handlers: two bound values and a
        /// literal 1.
        /// </summary>
        public void Getsp_lannevex_4_SqlCommand(object sender, System.EventArgs e)
        {
            // The spaces around the commas do not matter to the SQL parser. The call has the same
            // three arguments as the sp_lannevex_2 and sp_lannevex_3 calls.
            sp_lannevex_4.SqlCommand = "execute sp_lannevex_4 @mes, @periodo , 1";
            sp_lannevex_4.Parameters["@mes"].ParameterValue = Mes;
            sp_lannevex_4.Parameters["@periodo"].ParameterValue = Periodo;
        }

        
        /// <summary>
        /// Binds month and period for sp_lannevex_5. The third argument is again the literal 1.
        /// </summary>
        public void Getsp_lannevex_5_SqlCommand(object sender, System.EventArgs e)
        {
            // The embedded \r\n is only whitespace to the SQL parser. The call still reads execute
            // sp_lannevex_5 @mes, @periodo ,1, with 1 as the third argument.
            sp_lannevex_5.SqlCommand = "execute sp_lannevex_5 @mes, @periodo \r\n,1";
            sp_lannevex_5.Parameters["@mes"].ParameterValue = Mes;
            sp_lannevex_5.Parameters["@periodo"].ParameterValue = Periodo;
        }
        
        public void Getsp_lannevex_6_SqlCommand(object sender, System.EventArgs e)
        {
            // This call takes only month and period, unlike sp_lannevex_2 to sp_lannevex_5, which
            // also take a fixed third argument.
            sp_lannevex_6.SqlCommand = "execute sp_lannevex_6 @mes, @periodo";
            sp_lannevex_6.Parameters["@mes"].ParameterValue = Mes;
            sp_lannevex_6.Parameters["@periodo"].ParameterValue = Periodo;
        }
        
        /// <summary>
        /// Two-argument call, identical in form to the sp_lannevex_6 and sp_lannevex_8 handlers.
        /// </summary>
        public void Getsp_lannevex_7_SqlCommand(object sender, System.EventArgs e)
        {
            // Only @mes and @periodo appear here. The parameter collection needs no entry for a
            // third argument.
            sp_lannevex_7.SqlCommand = "execute sp_lannevex_7 @mes, @periodo";
            sp_lannevex_7.Parameters["@mes"].ParameterValue = Mes;
            sp_lannevex_7.Parameters["@periodo"].ParameterValue = Periodo;
        }
        
        /// <summary>
        /// Two-argument call with month and period, like the sp_lannevex_6 and sp_lannevex_7
        /// handlers.
        /// </summary>
        public void Getsp_lannevex_8_SqlCommand(object sender, System.EventArgs e)
        {
            // Overwritten on every run, so a change to Mes or Periodo before the next fill reaches
            // the query.
            sp_lannevex_8.SqlCommand = "execute sp_lannevex_8 @mes, @periodo";
            sp_lannevex_8.Parameters["@mes"].ParameterValue = Mes;
            sp_lannevex_8.Parameters["@periodo"].ParameterValue = Periodo;
        }


        /// <summary>
        /// Rows holding a business unit, the int ctacte with its text nomcte, a group account and
        /// its text, a number, a date, a line text, an account, a decimal debe, and a document type
        /// and number. No haber column is read here.
        /// </summary>
        public class sp_lannevex_12DataSource : Stimulsoft.Report.Dictionary.StiSqlSource
        {
            /// <summary>
            /// Filled through Getsp_lannevex_12_SqlCommand with month and period.
            /// </summary>
            public sp_lannevex_12DataSource() : 
                    base("ConexiónPeldarexAlremex", "sp_lannevex_12", "sp_lannevex_12", "", true, false, 30)
            {
            }
            public virtual int uni_negocio
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["uni_negocio"], typeof(int), true)));
                }
            }
            public virtual string descripcion
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["descripcion"], typeof(string), true)));
                }
            }
            /// <summary>
            /// ctacte is int here and in sp_lannevex_13. Rows of the two sources can be matched on
            /// it without conversion.
            /// </summary>
            public virtual int ctacte
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["ctacte"], typeof(int), true)));
                }
            }
            public virtual string nomcte
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["nomcte"], typeof(string), true)));
                }
            }
            /// <summary>
            /// cuenta_grupo and nomcuenta_grupo are read only in this source. Both are strings,
            /// like cuenta.
            /// </summary>
            public virtual string cuenta_grupo
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["cuenta_grupo"], typeof(string), true)));
                }
            }
            public virtual string nomcuenta_grupo
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["nomcuenta_grupo"], typeof(string), true)));
                }
            }
            public virtual long numero
            {
                get
                {
                    return ((long)(Stimulsoft.Report.StiReport.ChangeType(this["numero"], typeof(long), true)));
                }
            }
            public virtual System.DateTime fecha
            {
                get
                {
                    return ((System.DateTime)(Stimulsoft.Report.StiReport.ChangeType(this["fecha"], typeof(System.DateTime), true)));
                }
            }
            public virtual string glosa_linea
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["glosa_linea"], typeof(string), true)));
                }
            }
            public virtual string cuenta
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["cuenta"], typeof(string), true)));
                }
            }
            public virtual decimal debe
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["debe"], typeof(decimal), true)));
                }
            }
            /// <summary>
            /// tipo_docto is int and num_docto is long, in this source and in sp_lannevex_13 alike.
            /// </summary>
            public virtual int tipo_docto
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["tipo_docto"], typeof(int), true)));
                }
            }
            public virtual long num_docto
            {
                get
                {
                    return ((long)(Stimulsoft.Report.StiReport.ChangeType(this["num_docto"], typeof(long), true)));
                }
            }
        }

        
        public partial class sp_lannevex_13DataSource : Stimulsoft.Report.Dictionary.StiSqlSource
        {
            /// <summary>
            /// Declared partial, unlike the other sources here. Filled through
            /// Getsp_lannevex_13_SqlCommand with month and period.
            /// </summary>
            public sp_lannevex_13DataSource() : 
                    base("ConexiónPeldarexAlremex", "sp_lannevex_13", "sp_lannevex_13", "", true, false, 30)
            {
            }
            public virtual int tipo
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["tipo"], typeof(int), true)));
                }
            }
            public virtual long numero
            {
                get
                {
                    return ((long)(Stimulsoft.Report.StiReport.ChangeType(this["numero"], typeof(long), true)));
                }
            }
            public virtual System.DateTime fecha
            {
                get
                {
                    return ((System.DateTime)(Stimulsoft.Report.StiReport.ChangeType(this["fecha"], typeof(System.DateTime), true)));
                }
            }
            /// <summary>
            /// linea is an int read only by this source. It sits between the date and the account
            /// in the property order.
            /// </summary>
            public virtual int linea
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["linea"], typeof(int), true)));
                }
            }
            public virtual string cuenta
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["cuenta"], typeof(string), true)));
                }
            }
            public virtual decimal debe
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["debe"], typeof(decimal), true)));
                }
            }
            public virtual decimal haber
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["haber"], typeof(decimal), true)));
                }
            }
            /// <summary>
            /// inicial is a decimal read only here, alongside debe and haber. Expressions combining
            /// the three stay in decimal.
            /// </summary>
            public virtual decimal inicial
            {
                get
                {
                    return ((decimal)(Stimulsoft.Report.StiReport.ChangeType(this["inicial"], typeof(decimal), true)));
                }
            }
            public virtual string glosa_linea
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["glosa_linea"], typeof(string), true)));
                }
            }
            public virtual int ctacte
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["ctacte"], typeof(int), true)));
                }
            }
            public virtual int tipo_docto
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["tipo_docto"], typeof(int), true)));
                }
            }
            public virtual long num_docto
            {
                get
                {
                    return ((long)(Stimulsoft.Report.StiReport.ChangeType(this["num_docto"], typeof(long), true)));
                }
            }
            public virtual int uni_negocio
            {
                get
                {
                    return ((int)(Stimulsoft.Report.StiReport.ChangeType(this["uni_negocio"], typeof(int), true)));
                }
            }
            public virtual string descripcion
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["descripcion"], typeof(string), true)));
                }
            }
            public virtual string nomcte
            {
                get
                {
                    return ((string)(Stimulsoft.Report.StiReport.ChangeType(this["nomcte"], typeof(string), true)));
                }
            }
        }
        
        /// <summary>
        /// Binds only month and period, like the handlers for sources 6, 7 and 8.
        /// </summary>
        public void Getsp_lannevex_12_SqlCommand(object sender, System.EventArgs e)
        {
            // Two placeholders, so the collection needs only @mes and @periodo.
            sp_lannevex_12.SqlCommand = "execute sp_lannevex_12 @mes, @periodo";
            sp_lannevex_12.Parameters["@mes"].ParameterValue = Mes;
            sp_lannevex_12.Parameters["@periodo"].ParameterValue = Periodo;
        }

        
        public void Getsp_lannevex_13_SqlCommand(object sender, System.EventArgs e)
        {
            // Same month and period binding as sp_lannevex_12.
            sp_lannevex_13.SqlCommand = "execute sp_lannevex_13 @mes, @periodo";
            sp_lannevex_13.Parameters["@mes"].ParameterValue = Mes;
            sp_lannevex_13.Parameters["@periodo"].ParameterValue = Periodo;
        }
        
        
        
        #endregion Report2 Designer generated code
		
        #region StiReport Editor generated code - do not modify
        #region Report2 Initializing
        public void Getsp_Registro_Sel_SqlCommand(object sender, System.EventArgs e)
        {
            sp_Registro_Sel.SqlCommand = "execute sp_Registro_Sel @rut";
            // The code relies on the indexer returning null for a missing name. Without this
            // check, the assignment below would find no parameter on the first run.
            if (sp_Registro_Sel.Parameters["@rut"] == null)
            {
                // Declared as VarChar with size 20. The null check above means it is added at most
                // once per source, however often the handler runs.
                sp_Registro_Sel.Parameters.Add(new Stimulsoft.Report.Dictionary.StiDataParameter("@rut", "", (int)SqlDbType.VarChar, 20));
            }
            // Runs after the parameter is guaranteed to exist, so the value is always set, whether
            // the parameter is new or reused.
            sp_Registro_Sel.Parameters["@rut"].ParameterValue = RutEmpresa;
        }

        public void Getsp_lannevex_9_SqlCommand(object sender, System.EventArgs e)
        {
            // The order of the four placeholders is the order in which the procedure receives its
            // arguments. The names must still match the parameter lookups below.
            this.sp_lannevex_9.SqlCommand = "execute sp_lannevex_9 @mes, @periodo, @cuenta, @unegocio";
            sp_lannevex_9.Parameters["@mes"].ParameterValue = Mes;
            sp_lannevex_9.Parameters["@periodo"].ParameterValue = Periodo;
            // The same add-if-missing guard as for @rut. Here it is declared as VarChar with size
            // 0.
            if (sp_lannevex_9.Parameters["@cuenta"] == null)
            {
                sp_lannevex_9.Parameters.Add(new Stimulsoft.Report.Dictionary.StiDataParameter("@cuenta", "", (int)SqlDbType.VarChar, 0));
            }
            // cuenta passes through the report's ToString overload before binding, to match the
            // VarChar declaration.
            sp_lannevex_9.Parameters["@cuenta"].ParameterValue = this.ToString(cuenta);
            // A second add-if-missing guard, so @unegocio also exists before its value is
            // assigned.
            if (sp_lannevex_9.Parameters["@unegocio"] == null)
            {
                sp_lannevex_9.Parameters.Add(new Stimulsoft.Report.Dictionary.StiDataParameter("@unegocio", "", (int)SqlDbType.VarChar, 0));
            }
            // unegocio goes through the same ToString overload as cuenta and is sent as text.
            sp_lannevex_9.Parameters["@unegocio"].ParameterValue = this.ToString(unegocio);
        }
        #endregion Report2 Initializing
        #endregion StiReport Editor generated code - do not modify
    }
}
#endregion
