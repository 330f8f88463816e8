/*
 * Turns a parsed configuration file into an ImportMappings object that tells later import steps
 * which source column feeds each BankRec field, along with optional amount, translation and
 * exclusion rules. GetConfigProperties is the entry point: it reads the six fixed column mappings
 * and the incoming date format. It then asks IsSingleColumnAmountEnabled, ExistsTranslations and
 * ExistsExcludes whether to fill each optional section. The Populate methods read those sections,
 * and PopulateExcludes throws when its section is absent, so its Exists check must run first.
 * Every method is an extension method on ConfigFileInfo, and the class keeps no state between
 * calls.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using ezBankRecFileFormatter.Shared;
using EvtaNex.ConfigProcessing;
using DRAVONIX = DRAVONIX.Exceptions;
using EvtaNex.Xml;
using EvtaNex.Shared;
using System.Reflection;

namespace ezBankRecFileFormatter.BAL
{
    /// <summary>
    /// Static so its methods can act as extension methods on ConfigFileInfo; it declares no fields.
    /// </summary>
    public static class ConfigProcessing
    {

        #region "Implementation Methods"

        /// <summary>
        /// Generates config information for the next phase of the import mapping
        /// </summary>
        /// <param name="configFile"></param>
        /// <returns></returns>
        public static ImportMappings   GetConfigProperties(this ConfigFileInfo  configFile)
            {
  
                // Each fixed mapping pairs a FieldTypes destination with a column number. The
                // number is read from that field's tag and SourceColumnNumberTag, then passed
                // through BlankToZero and ToInt. The date format is kept as raw text and not
                // converted.
                ImportMappings IMappings = new ImportMappings()
                {
                    // get configuration information


                    TrxType = new Mapping() { DestColumn = FieldTypes.TrxType, 
                                              SourceColumn = configFile.GetConfigInfo(Messages.TrxTypeTag, Messages.SourceColumnNumberTag, false).BlankToZero().ToInt() }, 

                    TrxDate = new Mapping() {DestColumn = FieldTypes.TrxDate,
                                              SourceColumn = configFile.GetConfigInfo(Messages.TrxDateTag, Messages.SourceColumnNumberTag, false).BlankToZero().ToInt() },
                    
                    Docnumber = new Mapping() { DestColumn = FieldTypes.DocumentNumber,
                                                SourceColumn = configFile.GetConfigInfo(Messages.TrxDocumentTag, Messages.SourceColumnNumberTag, false).BlankToZero().ToInt() }, 
                    
                    Description = new Mapping() { DestColumn = FieldTypes.Description,
                                                  SourceColumn = configFile.GetConfigInfo(Messages.TrxDescriptionTag, Messages.SourceColumnNumberTag,false).BlankToZero().ToInt() }, 

                    DepositAmount = new Mapping() { DestColumn = FieldTypes.DepositAmount, 
                                                    SourceColumn = configFile.GetConfigInfo(Messages.TrxDepositAmtTag, Messages.SourceColumnNumberTag, false).BlankToZero().ToInt() }, 
                    
                    CheckAmount = new Mapping() { DestColumn = FieldTypes.CheckAmount,
                                                  SourceColumn = configFile.GetConfigInfo(Messages.TrxPaymentAmtTag, Messages.SourceColumnNumberTag, false).BlankToZero().ToInt() },

                    DateIncommingFormat = configFile.GetConfigInfo(Messages.TrxDateTag, Messages.DateFormatTag, false)                                                     
                };
                                          

               // ---------- populate Optional sections -------
                  if (IsSingleColumnAmountEnabled(configFile) == true)
                     {

                       // The amount-column section is fetched here only so the determination model
                       // can be read from it; the Complex branch later reuses this variable for
                       // the complex-model elements.
                       IEnumerable<System.Xml.Linq.XElement> singleColumnInfo = configFile.GetConfigInfo(Messages.ConfigTag, Messages.TrxAmountColumnTag);

                       // The Model attribute of the DeterminationModel element selects which
                       // amount layout the import uses.
                       string determinationModelValue = configFile.GetConfigInfo(singleColumnInfo, Messages.DeterminationModelTag, Messages.ModelAttribTag);

                       // A string switch matches exactly, so "complex" or "Complex " falls to the
                       // default case and throws. A missing (null) value also falls to the default
                       // case.
                       switch (determinationModelValue)
                            {
                               case  "Complex":

                                      singleColumnInfo = configFile.GetConfigInfo(Messages.TrxAmountColumnTag, Messages.ComplexModelTag);

                                      // The complex model is applied only when its FieldIndicator
                                      // is enabled. Otherwise this branch ends without setting
                                      // ComplexTypeUsed or ComplexModel, and no error is raised.
                                      if (configFile.GetConfigInfo(singleColumnInfo, Messages.FieldIndicatorTag, Messages.EnabledTag).BlankToZero().ToBool() == true)
                                            {
                                                 // Holds one shared amount column plus separate
                                                 // deposit and payment entries. Each entry has its
                                                 // own source column and a list built from the
                                                 // ValueTag entries under its Values element.
                                                 ComplexModel cx = new ComplexModel()
                                                    {

                                                        SourceColumn = configFile.GetConfigInfo(Messages.TrxAmountColumnTag, Messages.SingleColumnSourceTag, false).BlankToZero().ToInt(),

                                                        Deposits = new ComplexType()
                                                        {
                                                            SourceColumn =  configFile.GetConfigInfo(Messages.DepositsTag, Messages.SourceColumnNumberTag, false).BlankToZero().ToInt(),
                                                            Values = configFile.GetConfigInfo(Messages.DepositsTag, Messages.ValuesTag).ToList(Messages.ValueTag)                                                         
                                                        },

                                                        Payments = new ComplexType()
                                                        {
                                                            SourceColumn =  configFile.GetConfigInfo(Messages.PaymentsTag, Messages.SourceColumnNumberTag, false).BlankToZero().ToInt(),
                                                            Values = configFile.GetConfigInfo(Messages.PaymentsTag, Messages.ValuesTag).ToList(Messages.ValueTag)                                                         
                                                        }
                                                    }; 

                                                // Flag and model are set together. Only one switch
                                                // branch runs, so this method sets at most one of
                                                // the Complex and Simple pairs.
                                                IMappings.ComplexTypeUsed = true;
                                                IMappings.ComplexModel = cx;
                                            };

                                    break; 
                      
                               case  "Simple":

                                    // Unlike Complex, Simple has no enable switch. Negatives is
                                    // kept as the text read, and only the source column goes
                                    // through BlankToZero and ToInt.
                                    SimpleModel sm = new SimpleModel()
                                                    {
                                                        SimpleType = new SimpleType()
                                                            { 
                                                                Negatives = configFile.GetConfigInfo(Messages.SimpleModelTag, Messages.NegativesTag, false),
                                                                SourceColumn = configFile.GetConfigInfo(Messages.SimpleModelTag, Messages.SourceColumnNumberTag, false).BlankToZero().ToInt()
                                                            }
                                                    }; 

                                                IMappings.SimpleTypeUsed = true;
                                                IMappings.SimpleModel = sm;

                                        break;
                                default:
                                            // The message joins the unexpected model value and
                                            // this method's name. For example, "Other" gives
                                            // "Other-GetConfigProperties", and a null value gives
                                            // "-GetConfigProperties".
                                            throw new DRAVONIX::OutOfRangeException(determinationModelValue + "-" + MethodBase.GetCurrentMethod().Name.Trim());                                       

 
                                    }
 

                       }; 

                    // Translations and excludes are read regardless of the amount model and of
                    // each other. When a check is false, the matching property is not assigned
                    // here.
                    if (ExistsTranslations(configFile))
                    {

                        IMappings.Translations = PopulateTranslations(configFile);
                    }

 

                   if (ExistsExcludes(configFile))
                   {

                       // Guarded by ExistsExcludes because PopulateExcludes throws when the
                       // ExcludedTypes section is missing.
                       IMappings.ExcludedTypes = PopulateExcludes(configFile); 
                   }

                   return IMappings;

            }

        /// <summary>
        /// Reports whether the transaction-type section turns on translations.
        /// </summary>
        public static  bool  ExistsTranslations(this ConfigFileInfo configfile)
            {
                // The inner call fetches the transaction-type elements, and the outer call reads
                // the Enabled attribute of their Translations child. Translations are on only when
                // ToBool turns that value into true.
                if (configfile.GetConfigInfo(configfile.GetConfigInfo(Messages.TrxTypeTag), Messages.TranslationsTag, Messages.EnabledTag).BlankToZero().ToBool() == true)
                   return true;
                else 
                   return false;
            }

        /// <summary>
        /// Reports whether an ExcludedTypes section exists and is enabled.
        /// </summary>
        public static bool ExistsExcludes(this ConfigFileInfo configfile)
        {
            // Unlike PopulateExcludes, this looks up the transaction-type section beneath the
            // config tag.
            IEnumerable<System.Xml.Linq.XElement> Excludes = configfile.GetConfigInfo(Messages.ConfigTag, Messages.TrxTypeTag);
            // SingleOrDefault throws if more than one element comes back, so the config must hold
            // at most one. The section's presence is tested before its Enabled flag is read, and
            // an absent section yields false.
            if (Excludes.SingleOrDefault().IsNull(Messages.ExcludedTypesTag) == false)
                {
                     if (configfile.GetConfigInfo(Excludes, Messages.ExcludedTypesTag, Messages.EnabledTag).BlankToZero().ToBool() == true)
                         return true;
                     else
                         return false;
                }
                else 
                  return false;
        }
        #endregion

        #region "Process Methods"

        /// <summary>
        /// Builds all seven translations, one per BankRecTypes value. Each pairs the target type
        /// with the source strings listed as Value entries under the matching child of the
        /// transaction-type tag. An entry is built even when its list has nothing in it.
        /// </summary>
        public static   Translations  PopulateTranslations(this  ConfigFileInfo  configfile)
            {
               return new Translations()
                    {
                        Check = new TranslationType()
                        {
                            BankRecType = BankRecTypes.CHK,
                            Source = configfile.GetConfigInfo(Messages.TrxTypeTag, Messages.CHKTag).ToList(Messages.ValueTag)
                        },
                        Decrease = new TranslationType()
                        {
                            BankRecType = BankRecTypes.DEC,
                            Source = configfile.GetConfigInfo(Messages.TrxTypeTag, Messages.DECTag).ToList(Messages.ValueTag)
                        },
                        Deposit = new TranslationType()
                        {
                            BankRecType = BankRecTypes.DEP,
                            Source = configfile.GetConfigInfo(Messages.TrxTypeTag, Messages.DEPTag).ToList(Messages.ValueTag)
                        },
                        Increase = new TranslationType()
                        {
                            BankRecType = BankRecTypes.INC,
                            Source = configfile.GetConfigInfo(Messages.TrxTypeTag, Messages.INCTag).ToList(Messages.ValueTag)
                        },
                        Receipt = new TranslationType()
                        {
                            BankRecType = BankRecTypes.REC,
                            Source = configfile.GetConfigInfo(Messages.TrxTypeTag, Messages.RECTag).ToList(Messages.ValueTag)
                        },
                        Transfer = new TranslationType()
                        {
                            BankRecType = BankRecTypes.XFR,
                            Source = configfile.GetConfigInfo(Messages.TrxTypeTag, Messages.XFRTag).ToList(Messages.ValueTag)
                        },
                        Withdrawl = new TranslationType()
                        {
                            BankRecType = BankRecTypes.WDL,
                            Source = configfile.GetConfigInfo(Messages.TrxTypeTag, Messages.WDLTag).ToList(Messages.ValueTag)
                        }
                        
                    };
            }

        /// <summary>
        /// Collects the text of each excluded-type entry in the transaction-type section.
        /// </summary>
        public static  List<string>  PopulateExcludes(this  ConfigFileInfo configfile)
            {
                 List<string> Excludes = new List<string>();

                 // Fetched with the single-tag overload, unlike the config-tag lookup in
                 // ExistsExcludes.
                 IEnumerable<System.Xml.Linq.XElement> elements = configfile.GetConfigInfo(Messages.TrxTypeTag);
                   
                 // A missing section throws instead of returning an empty list, so callers must
                 // check ExistsExcludes first, as GetConfigProperties does.
                 if (elements.SingleOrDefault().IsNull(Messages.ExcludedTypesTag) == false)
                    {
                              // Takes every child of the ExcludedTypes element regardless of its
                              // name, in document order, and keeps duplicates. For example, two
                              // children both holding "FEE" give a list of two.
                              foreach (System.Xml.Linq.XElement element in elements.SingleOrDefault().Elements(Messages.ExcludedTypesTag).Elements()) 
                                   {
                                         // XElement.Value joins all text inside the child,
                                         // including text in any nested elements.
                                         Excludes.Add(element.Value); 
                                   }
                    }
                 else
                        throw new Exception( Messages.ExceptionConfigExcludesSectionMissing);
                 // Can be empty when the section exists but has no children.
                 return Excludes; 
 
            }

        

        /// <summary>
        /// Reports whether amounts come from a single column that needs a determination model.
        /// </summary>
        public static  bool   IsSingleColumnAmountEnabled(this ConfigFileInfo configfile)
            {
 
                // Uses the same nested lookup as ExistsTranslations, reading the Enabled attribute
                // of the amount-column element beneath the config tag. A false result makes
                // GetConfigProperties skip the amount model entirely.
                if (configfile.GetConfigInfo(configfile.GetConfigInfo(Messages.ConfigTag), Messages.TrxAmountColumnTag, Messages.EnabledTag).BlankToZero().ToBool() == true)
                   return true;
                else
                   return false;
 
            }

        #endregion

    }
}
