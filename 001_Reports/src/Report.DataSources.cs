/*
 * Exposes the rows that two SQL data sources of the report return as typed properties, so report
 * expressions can read a column through a property instead of a string key. Each getter reads the
 * named column of the source's current row through the inherited indexer. It then passes the raw
 * value to StiReport.ChangeType with the target type and casts the result. No getter stores or
 * writes anything, so each read shows whichever row the source is on when it runs.
 */
using Stimulsoft.Report;
using Stimulsoft.Report.Dialogs;
using Stimulsoft.Report.Components;

namespace Reports 
{
    /// <summary>
    /// Summary description for Report.
    /// </summary>
    public partial class Report : Stimulsoft.Report.StiReport
    {
        public partial class sp_Registro_SelDataSource : Stimulsoft.Report.Dictionary.StiSqlSource
        {
            
            /// <summary>
            /// Every getter in this class uses the same pattern. The string key must equal the
            /// column name the procedure returns, while the property name can differ, so renaming a
            /// column in SQL means changing the key here as well.
            /// </summary>
            public virtual string emaemp
            {
                get
                {
                    // Every ChangeType call in the file passes true as its third argument, so all
                    // columns share the same conversion mode. A cast to string also accepts a null
                    // reference, unlike the value-type properties below.
                    return ((string)(StiReport.ChangeType(this["emaemp"], typeof(string), true)));
                }
            }
            
            public virtual string giremp
            {
                get
                {
                    return ((string)(StiReport.ChangeType(this["giremp"], typeof(string), true)));
                }
            }
            
            public virtual string Comuna
            {
                get
                {
                    return ((string)(StiReport.ChangeType(this["Comuna"], typeof(string), true)));
                }
            }
            
            /// <summary>
            /// This binary column comes back as a byte array rather than a string. The cast
            /// succeeds only when ChangeType yields a byte[] or null, so a column of any other type
            /// cannot be read through this property.
            /// </summary>
            public virtual byte[] imagen1
            {
                get
                {
                    return ((byte[])(StiReport.ChangeType(this["imagen1"], typeof(byte[]), true)));
                }
            }
            
            public virtual string codigo_postal
            {
                get
                {
                    return ((string)(StiReport.ChangeType(this["codigo_postal"], typeof(string), true)));
                }
            }
            
            /// <summary>
            /// For the int, decimal and DateTime properties the outer cast is an unboxing
            /// conversion. It throws if ChangeType returns null or a boxed value of another type;
            /// for example, a boxed long 5 cast to int fails even though the number fits.
            /// </summary>
            public virtual int codigo_actividad
            {
                get
                {
                    return ((int)(StiReport.ChangeType(this["codigo_actividad"], typeof(int), true)));
                }
            }
            
            public virtual string nombre_rep
            {
                get
                {
                    return ((string)(StiReport.ChangeType(this["nombre_rep"], typeof(string), true)));
                }
            }
            
            public virtual int rut_rep
            {
                get
                {
                    return ((int)(StiReport.ChangeType(this["rut_rep"], typeof(int), true)));
                }
            }
            
            public virtual string dv_rep
            {
                get
                {
                    return ((string)(StiReport.ChangeType(this["dv_rep"], typeof(string), true)));
                }
            }
            
            public virtual string giro
            {
                get
                {
                    return ((string)(StiReport.ChangeType(this["giro"], typeof(string), true)));
                }
            }
            
            public virtual string oficina_sii
            {
                get
                {
                    return ((string)(StiReport.ChangeType(this["oficina_sii"], typeof(string), true)));
                }
            }
            
            /// <summary>
            /// The same unboxing rule holds here: ChangeType must hand back a boxed DateTime, or
            /// the getter throws instead of returning a value.
            /// </summary>
            public virtual System.DateTime fecha_resol
            {
                get
                {
                    return ((System.DateTime)(StiReport.ChangeType(this["fecha_resol"], typeof(System.DateTime), true)));
                }
            }
            
            public virtual int numero_resol
            {
                get
                {
                    return ((int)(StiReport.ChangeType(this["numero_resol"], typeof(int), true)));
                }
            }
            
            public virtual string observaciones
            {
                get
                {
                    return ((string)(StiReport.ChangeType(this["observaciones"], typeof(string), true)));
                }
            }
            
            public virtual string nombre_fantasia
            {
                get
                {
                    return ((string)(StiReport.ChangeType(this["nombre_fantasia"], typeof(string), true)));
                }
            }
        }
        
        /// <summary>
        /// Unlike the class above, this one is not partial. Its constructor fixes the connection
        /// name and the procedure it reads from, so every instance points at the same source.
        /// </summary>
        public class sp_ConBalanceGeneralDataSource : Stimulsoft.Report.Dictionary.StiSqlSource
        {
            /// <summary>
            /// Passes the connection name first, then the procedure name twice, as the source name
            /// and as its alias, so the source answers to the same name either way. The remaining
            /// arguments go to StiSqlSource unchanged, ending with 30.
            /// </summary>
            public sp_ConBalanceGeneralDataSource() :
                    base("CONECCIONAPRIXUS", "sp_ConBalanceGeneral", "sp_ConBalanceGeneral", "", true, false, 30)
            {
            }
            
            public virtual string cuenta
            {
                get
                {
                    return ((string)(StiReport.ChangeType(this["cuenta"], typeof(string), true)));
                }
            }
            
            public virtual string descripcion
            {
                get
                {
                    return ((string)(StiReport.ChangeType(this["descripcion"], typeof(string), true)));
                }
            }
            
            /// <summary>
            /// The decimal columns from here to Ganancia keep exact base-10 digits. For example,
            /// 0.1 plus 0.2 sums to exactly 0.3 in a report total, which double arithmetic would
            /// not give.
            /// </summary>
            public virtual decimal Debitos
            {
                get
                {
                    return ((decimal)(StiReport.ChangeType(this["Debitos"], typeof(decimal), true)));
                }
            }
            
            public virtual decimal Creditos
            {
                get
                {
                    return ((decimal)(StiReport.ChangeType(this["Creditos"], typeof(decimal), true)));
                }
            }
            
            /// <summary>
            /// Deudor and Acreedor, like the other decimal columns, are passed through as the
            /// procedure returns them. Nothing here derives one from another or checks them against
            /// each other, so any balance between them must already hold in the data.
            /// </summary>
            public virtual decimal Deudor
            {
                get
                {
                    return ((decimal)(StiReport.ChangeType(this["Deudor"], typeof(decimal), true)));
                }
            }
            
            public virtual decimal Acreedor
            {
                get
                {
                    return ((decimal)(StiReport.ChangeType(this["Acreedor"], typeof(decimal), true)));
                }
            }
            
            public virtual decimal Activo
            {
                get
                {
                    return ((decimal)(StiReport.ChangeType(this["Activo"], typeof(decimal), true)));
                }
            }
            
            public virtual decimal Pasivo
            {
                get
                {
                    return ((decimal)(StiReport.ChangeType(this["Pasivo"], typeof(decimal), true)));
                }
            }
            
            public virtual decimal Perdida
            {
                get
                {
                    return ((decimal)(StiReport.ChangeType(this["Perdida"], typeof(decimal), true)));
                }
            }
            
            public virtual decimal Ganancia
            {
                get
                {
                    return ((decimal)(StiReport.ChangeType(this["Ganancia"], typeof(decimal), true)));
                }
            }
            
            /// <summary>
            /// The int columns from here to imputacion follow the unboxing rule of the int
            /// properties above. Each getter works only when ChangeType returns a boxed int.
            /// </summary>
            public virtual int TipoNaturaleza
            {
                get
                {
                    return ((int)(StiReport.ChangeType(this["TipoNaturaleza"], typeof(int), true)));
                }
            }
            
            public virtual int naturaleza
            {
                get
                {
                    return ((int)(StiReport.ChangeType(this["naturaleza"], typeof(int), true)));
                }
            }
            
            public virtual int clase
            {
                get
                {
                    return ((int)(StiReport.ChangeType(this["clase"], typeof(int), true)));
                }
            }
            
            public virtual int subclase
            {
                get
                {
                    return ((int)(StiReport.ChangeType(this["subclase"], typeof(int), true)));
                }
            }
            
            public virtual int imputacion
            {
                get
                {
                    return ((int)(StiReport.ChangeType(this["imputacion"], typeof(int), true)));
                }
            }
            
            /// <summary>
            /// Like every property in both classes, this one has only a getter, so report code
            /// cannot write a column value back through these properties.
            /// </summary>
            public virtual string NombreNaturaleza
            {
                get
                {
                    return ((string)(StiReport.ChangeType(this["NombreNaturaleza"], typeof(string), true)));
                }
            }
        }
    }
}
