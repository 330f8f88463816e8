/*
 * Gives typed access to the EPA_TEMP_FUTA_SUTA table, a wide record of employee, pay-date and
 * state identifiers followed by month, quarter and year amounts. The Bridge table comes from the
 * dictionary or from a named form's copy. It is resolved lazily on the first field read and cached
 * in the proxy. Each property does a by-name lookup in that table's Fields and casts the result to
 * the C# type that the property declares. Nothing here computes, totals or validates the amounts;
 * the class only maps names and types.
 */
using System;
using System.Collections.Generic;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    public class EpaTempFutaSutaTable : TableProxy
    {
        /// <summary>
        /// The copy gets a cloned Bridge table assigned straight into its field, so its
        /// WrappedTable never performs a name lookup of its own.
        /// </summary>
        public EpaTempFutaSutaTable Clone()
        {
            var t = new EpaTempFutaSutaTable();
            t.wrappedTable = this.WrappedTable.Clone();
            return t;
        }

        public EpaTempFutaSutaTable Clone(TableReferenceValue arg)
        {
            var t = new EpaTempFutaSutaTable();
            t.wrappedTable = this.WrappedTable.Clone(arg);
            return t;
        }

        private string formName;
        /// <summary>
        /// A form name makes the lazy lookup go through that form's table list; the private
        /// constructor leaves it null, which selects the dictionary-level table.
        /// </summary>
        internal EpaTempFutaSutaTable(string formName)
        {
            this.formName = formName;
        }

        private static EpaTempFutaSutaTable instance;
        private EpaTempFutaSutaTable()
        {
        }

        private Microsoft.Dexterity.Bridge.Table wrappedTable;
        /// <summary>
        /// While wrappedTable is null the table is fetched by name and stored. Every later read,
        /// including all the field properties below, reuses the stored table, so the lookup happens
        /// at most once per proxy.
        /// </summary>
        protected override Microsoft.Dexterity.Bridge.Table WrappedTable
        {
            get
            {
                if (wrappedTable == null)
                {
                    if (formName == null)
                        wrappedTable = root.Dictionary.Tables["EPA_TEMP_FUTA_SUTA"];
                    else
                        wrappedTable = root.Dictionary.Forms[formName].Tables["EPA_TEMP_FUTA_SUTA"];
                }
                return wrappedTable;
            }
        }

        /// <summary>
        /// Creates a single shared proxy with a null formName on first access and returns the same
        /// object afterwards, so all users of _Instance see the same cached dictionary-level table.
        /// </summary>
        [CLSCompliant(false)]
        public static EpaTempFutaSutaTable _Instance
        {
            get
            {
                 if (instance == null)
                    instance = new EpaTempFutaSutaTable();
                 return instance;
            }
        }

        /// <summary>
        /// Cast to FieldReadWrite&lt;DateTime&gt;. Like every property below, each read repeats the
        /// Fields lookup and the cast; no field object is cached.
        /// </summary>
        [OriginalName("Pay Date")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime> PayDate { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<System.DateTime>)(WrappedTable.Fields["Pay Date"]); } }

        [OriginalName("Suta State")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> SutaState { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Suta State"]); } }

        /// <summary>
        /// Flag and Flag Inverse are independent string fields here; nothing in this class keeps
        /// one consistent with the other.
        /// </summary>
        [OriginalName("Flag")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> Flag { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Flag"]); } }

        [OriginalName("Flag Inverse")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> FlagInverse { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Flag Inverse"]); } }

        [OriginalName("Employee Name")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> EmployeeName { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Employee Name"]); } }

        [OriginalName("Social Security Number")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> SocialSecurityNumber { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Social Security Number"]); } }

        [OriginalName("Employee ID")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> EmployeeId { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Employee ID"]); } }

        [OriginalName("Pay Record")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> PayRecord { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Pay Record"]); } }

        [OriginalName("Department")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> Department { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Department"]); } }

        [OriginalName("Job Title")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<string> JobTitle { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<string>)(WrappedTable.Fields["Job Title"]); } }

        /// <summary>
        /// A bool field among the strings, so its cast must stay FieldReadWrite&lt;bool&gt; to
        /// match the table's field type.
        /// </summary>
        [OriginalName("Include Previous State Wages")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<bool> IncludePreviousStateWages { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<bool>)(WrappedTable.Fields["Include Previous State Wages"]); } }

        /// <summary>
        /// Weeks Worked and Hours Worked are read as int, not decimal, so whole-number values are
        /// what these properties expose.
        /// </summary>
        [OriginalName("Weeks Worked")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<int> WeeksWorked { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<int>)(WrappedTable.Fields["Weeks Worked"]); } }

        [OriginalName("Hours Worked")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<int> HoursWorked { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<int>)(WrappedTable.Fields["Hours Worked"]); } }

        /// <summary>
        /// The decimal amounts that follow come in month, quarter and year groups, each with wages,
        /// taxable wages and, for month and quarter, a tax amount, followed by running sums.
        /// </summary>
        [OriginalName("Months Wages")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> MonthsWages { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Months Wages"]); } }

        [OriginalName("MTD Taxable Wages")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> MtdTaxableWages { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["MTD Taxable Wages"]); } }

        [OriginalName("SUTA MTD Tax")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> SutaMtdTax { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["SUTA MTD Tax"]); } }

        /// <summary>
        /// The running sums for all states and per state are plain stored fields; no code here adds
        /// them up or checks them against the period amounts.
        /// </summary>
        [OriginalName("Running Sum MTD All")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> RunningSumMtdAll { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Running Sum MTD All"]); } }

        [OriginalName("Running Sum MTD State")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> RunningSumMtdState { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Running Sum MTD State"]); } }

        [OriginalName("QTD Wages")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> QtdWages { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["QTD Wages"]); } }

        [OriginalName("QTD Taxable Wages")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> QtdTaxableWages { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["QTD Taxable Wages"]); } }

        [OriginalName("SUTA QTD Tax")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> SutaQtdTax { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["SUTA QTD Tax"]); } }

        [OriginalName("Running Sum QTD All")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> RunningSumQtdAll { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Running Sum QTD All"]); } }

        [OriginalName("Running Sum QTD State")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> RunningSumQtdState { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Running Sum QTD State"]); } }

        [OriginalName("Years Wages")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> YearsWages { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Years Wages"]); } }

        [OriginalName("YTD Taxable Wages")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> YtdTaxableWages { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["YTD Taxable Wages"]); } }

        [OriginalName("Running Sum YTD All")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> RunningSumYtdAll { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Running Sum YTD All"]); } }

        [OriginalName("Running Sum YTD State")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> RunningSumYtdState { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Running Sum YTD State"]); } }

        /// <summary>
        /// Taxable benefits use the same month, quarter and year split as the wages above, each
        /// read as decimal.
        /// </summary>
        [OriginalName("Months Taxable Benefits")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> MonthsTaxableBenefits { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Months Taxable Benefits"]); } }

        [OriginalName("QTD Taxable Benefits")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> QtdTaxableBenefits { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["QTD Taxable Benefits"]); } }

        [OriginalName("YTD Taxable Benefits")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> YtdTaxableBenefits { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["YTD Taxable Benefits"]); } }

        /// <summary>
        /// The bool switch precedes three decimal amounts for month, quarter and year. Reading it
        /// does not change how those amounts are read.
        /// </summary>
        [OriginalName("Include Tax Shelter Annuities")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<bool> IncludeTaxShelterAnnuities { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<bool>)(WrappedTable.Fields["Include Tax Shelter Annuities"]); } }

        [OriginalName("Months Tax Sheltered Amount")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> MonthsTaxShelteredAmount { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Months Tax Sheltered Amount"]); } }

        [OriginalName("QTD Tax Sheltered Amount")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> QtdTaxShelteredAmount { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["QTD Tax Sheltered Amount"]); } }

        [OriginalName("YTD Tax Sheltered Amount")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> YtdTaxShelteredAmount { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["YTD Tax Sheltered Amount"]); } }

        /// <summary>
        /// The dictionary name contains a slash that the C# property name drops. The lookup string
        /// must keep the slash exactly, or the field will not be found under that name.
        /// </summary>
        [OriginalName("Futa/Suta Wage Limit")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> FutaSutaWageLimit { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Futa/Suta Wage Limit"]); } }

        /// <summary>
        /// Unlike the decimal wage limit above, the rate is cast to FieldReadWrite&lt;int&gt;;
        /// changing the property to decimal would make the cast fail unless the table's field type
        /// changes too.
        /// </summary>
        [OriginalName("Futa/Suta Tax Rate")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<int> FutaSutaTaxRate { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<int>)(WrappedTable.Fields["Futa/Suta Tax Rate"]); } }

        /// <summary>
        /// Stored as a decimal field; no formula for it exists in this class.
        /// </summary>
        [OriginalName("Ratio")]
        public Microsoft.Dexterity.Bridge.FieldReadWrite<decimal> Ratio { get { return (Microsoft.Dexterity.Bridge.FieldReadWrite<decimal>)(WrappedTable.Fields["Ratio"]); } }
    }
}
