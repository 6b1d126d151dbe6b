/*
 * Defines typed views over three stored-procedure result sets used by the report, nested inside
 * the partial Report class. Each nested class derives from StiSqlSource. Each property reads one
 * column of the current row through the source's string indexer and converts it to the property's
 * declared type with StiReport.ChangeType. Two of the classes bind their constructors to the same
 * connection name and to a procedure name. The properties keep no state of their own, so what they
 * return depends on the row the source is positioned on when they are read.
 */
using System;
using Stimulsoft.Report.Dictionary;
using Stimulsoft.Report.Chart;
using Stimulsoft.Report;
using Stimulsoft.Report.Components;
namespace Reports
{
    public partial class Report : StiReport
    {
        /// <summary>
        /// Class represents the strongly typed DataSource in report
        /// </summary>
        public partial class sp_lannevex_13DataSource : StiSqlSource
        {
            #region Fields

            /// <summary>
            /// Reads the nom_cuenta column of the current row. The column is chosen by the string
            /// literal, not by the property name, so renaming the property leaves the column
            /// unchanged, while editing the literal changes which column is read.
            /// </summary>
            public virtual string nom_cuenta
            {
                get
                {
                    // Every getter in this file follows this pattern: index by column name,
                    // convert with ChangeType passing true as the last argument, then cast to the
                    // declared type.
                    return (string)StiReport.ChangeType(this["nom_cuenta"], typeof(string), true);
                }
            }
            #endregion //Fields
        }

        /// <summary>
        /// Class represents the strongly typed DataSource in report
        /// </summary>
        public class sp_Registro_SelDataSource : StiSqlSource
        {
            #region Constructors

            /// <summary>
            /// Binds the source to the named connection and uses the procedure name as both the
            /// source's name and its alias. Any report expression that refers to this source by
            /// name depends on that string.
            /// </summary>
            public sp_Registro_SelDataSource() 
                : base("ConexiónPeldarexAlremex","sp_Registro_Sel" ,"sp_Registro_Sel",  "" , true , false , 30 )  
            {
            }
            #endregion //Constructors

            #region Fields

            /// <summary>
            /// The int cast unboxes whatever ChangeType returns, so the converted value must really
            /// be an int for the cast to succeed.
            /// </summary>
            public virtual int idcomuna
            {
                get
                {
                    return (int)StiReport.ChangeType(this["idcomuna"], typeof(int), true);
                }
            }

            public virtual string empresa
            {
                get
                {
                    return (string)StiReport.ChangeType(this["empresa"], typeof(string), true);
                }
            }

            /// <summary>
            /// rutemp is read as an int while the related digemp is read as a string. The two
            /// columns are typed and converted separately, so combining them for display has to
            /// happen in the report.
            /// </summary>
            public virtual int rutemp
            {
                get
                {
                    return (int)StiReport.ChangeType(this["rutemp"], typeof(int), true);
                }
            }

            public virtual string digemp
            {
                get
                {
                    return (string)StiReport.ChangeType(this["digemp"], typeof(string), true);
                }
            }

            public virtual string diremp
            {
                get
                {
                    return (string)StiReport.ChangeType(this["diremp"], typeof(string), true);
                }
            }

            public virtual int regemp
            {
                get
                {
                    return (int)StiReport.ChangeType(this["regemp"], typeof(int), true);
                }
            }

            public virtual string ciudad
            {
                get
                {
                    return (string)StiReport.ChangeType(this["ciudad"], typeof(string), true);
                }
            }

            public virtual string fonemp1
            {
                get
                {
                    return (string)StiReport.ChangeType(this["fonemp1"], typeof(string), true);
                }
            }

            public virtual string faxemp1
            {
                get
                {
                    return (string)StiReport.ChangeType(this["faxemp1"], typeof(string), true);
                }
            }

            public virtual string emaemp
            {
                get
                {
                    return (string)StiReport.ChangeType(this["emaemp"], typeof(string), true);
                }
            }

            public virtual string giremp
            {
                get
                {
                    return (string)StiReport.ChangeType(this["giremp"], typeof(string), true);
                }
            }

            public virtual string codigo_postal
            {
                get
                {
                    return (string)StiReport.ChangeType(this["codigo_postal"], typeof(string), true);
                }
            }

            public virtual int codigo_actividad
            {
                get
                {
                    return (int)StiReport.ChangeType(this["codigo_actividad"], typeof(int), true);
                }
            }

            public virtual string nombre_rep
            {
                get
                {
                    return (string)StiReport.ChangeType(this["nombre_rep"], typeof(string), true);
                }
            }

            /// <summary>
            /// rut_rep and dv_rep repeat the same int-plus-string split used for rutemp and digemp.
            /// </summary>
            public virtual int rut_rep
            {
                get
                {
                    return (int)StiReport.ChangeType(this["rut_rep"], typeof(int), true);
                }
            }

            public virtual string dv_rep
            {
                get
                {
                    return (string)StiReport.ChangeType(this["dv_rep"], typeof(string), true);
                }
            }

            public virtual string giro
            {
                get
                {
                    return (string)StiReport.ChangeType(this["giro"], typeof(string), true);
                }
            }

            public virtual string oficina_sii
            {
                get
                {
                    return (string)StiReport.ChangeType(this["oficina_sii"], typeof(string), true);
                }
            }

            /// <summary>
            /// fecha_resol and numero_resol are read separately from fecha_resol_bol and
            /// numero_resol_bol. Each date and number pair comes from its own column, and nothing
            /// here ties one pair to the other.
            /// </summary>
            public virtual DateTime fecha_resol
            {
                get
                {
                    return (DateTime)StiReport.ChangeType(this["fecha_resol"], typeof(DateTime), true);
                }
            }

            public virtual int numero_resol
            {
                get
                {
                    return (int)StiReport.ChangeType(this["numero_resol"], typeof(int), true);
                }
            }

            public virtual string observaciones
            {
                get
                {
                    return (string)StiReport.ChangeType(this["observaciones"], typeof(string), true);
                }
            }

            public virtual string nombre_fantasia
            {
                get
                {
                    return (string)StiReport.ChangeType(this["nombre_fantasia"], typeof(string), true);
                }
            }

            /// <summary>
            /// Unlike the other column keys in this class, this one starts with a capital letter.
            /// The property name and the literal match, so keep both in step if either changes.
            /// </summary>
            public virtual string Comuna
            {
                get
                {
                    return (string)StiReport.ChangeType(this["Comuna"], typeof(string), true);
                }
            }

            /// <summary>
            /// rut_firmante is read as a string, while rutemp and rut_rep are read as int. Numeric
            /// formatting or comparison applied to those two does not carry over to this one
            /// unchanged.
            /// </summary>
            public virtual string rut_firmante
            {
                get
                {
                    return (string)StiReport.ChangeType(this["rut_firmante"], typeof(string), true);
                }
            }

            public virtual DateTime fecha_resol_bol
            {
                get
                {
                    return (DateTime)StiReport.ChangeType(this["fecha_resol_bol"], typeof(DateTime), true);
                }
            }

            public virtual int numero_resol_bol
            {
                get
                {
                    return (int)StiReport.ChangeType(this["numero_resol_bol"], typeof(int), true);
                }
            }
            #endregion //Fields
        }

        /// <summary>
        /// Class represents the strongly typed DataSource in report
        /// </summary>
        public class sp_lannevex_9DataSource : StiSqlSource
        {
            #region Constructors

            /// <summary>
            /// Uses the same connection name as sp_Registro_SelDataSource, so both sources reach
            /// their procedures through that one connection. Only the procedure name differs.
            /// </summary>
            public sp_lannevex_9DataSource() 
                : base("ConexiónPeldarexAlremex","sp_lannevex_9" ,"sp_lannevex_9",  "" , true , false , 30 )  
            {
            }
            #endregion //Constructors

            #region Fields

            public virtual int uni_negocio
            {
                get
                {
                    return (int)StiReport.ChangeType(this["uni_negocio"], typeof(int), true);
                }
            }

            public virtual string descripcion
            {
                get
                {
                    return (string)StiReport.ChangeType(this["descripcion"], typeof(string), true);
                }
            }

            public virtual int tipo
            {
                get
                {
                    return (int)StiReport.ChangeType(this["tipo"], typeof(int), true);
                }
            }

            public virtual DateTime fecha
            {
                get
                {
                    return (DateTime)StiReport.ChangeType(this["fecha"], typeof(DateTime), true);
                }
            }

            /// <summary>
            /// numero is converted to long rather than int, which gives it a wider range than the
            /// int columns in this file. Code that copies it into an int can overflow.
            /// </summary>
            public virtual long numero
            {
                get
                {
                    return (long)StiReport.ChangeType(this["numero"], typeof(long), true);
                }
            }

            public virtual string glosa_linea
            {
                get
                {
                    return (string)StiReport.ChangeType(this["glosa_linea"], typeof(string), true);
                }
            }

            public virtual string cuenta
            {
                get
                {
                    return (string)StiReport.ChangeType(this["cuenta"], typeof(string), true);
                }
            }

            /// <summary>
            /// monto, debe and haber are converted to decimal. Decimal stores base-10 amounts
            /// exactly, so sums of these columns avoid the rounding drift that binary floating
            /// point would add.
            /// </summary>
            public virtual decimal monto
            {
                get
                {
                    return (decimal)StiReport.ChangeType(this["monto"], typeof(decimal), true);
                }
            }

            public virtual decimal debe
            {
                get
                {
                    return (decimal)StiReport.ChangeType(this["debe"], typeof(decimal), true);
                }
            }

            public virtual decimal haber
            {
                get
                {
                    return (decimal)StiReport.ChangeType(this["haber"], typeof(decimal), true);
                }
            }

            /// <summary>
            /// naturaleza is read as a long. Comparisons against it in report expressions work on
            /// that 64-bit value.
            /// </summary>
            public virtual long naturaleza
            {
                get
                {
                    return (long)StiReport.ChangeType(this["naturaleza"], typeof(long), true);
                }
            }
            #endregion //Fields
        }
    }
}
