using TWXml = EvtaNex.Xml;
using DRAVONIX = DRAVONIX.Exceptions;
using EvtaNex.Shared;
using EvtaNex.FileIO;
using ezBankRecFileFormatter.Shared;
using EvtaNex.ConfigProcessing;

#pragma warning disable 

namespace ezBankRecFileFormatter
{
    /// <summary>
    /// Specifies a destination field predetermined as a target BankRec database file table field
    /// </summary>
    public enum FieldTypes
        {
                TrxType = 0,
                TrxDate = 1,
                DepositAmount = 2,
                CheckAmount = 3,
                Description = 4,
                DocumentNumber = 5
        }

    /// <summary>
    /// Specifies a destination predefined BankRec format
    /// </summary>
    public enum BankRecTypes
    {
            DEP = 0,
            INC = 1,
            REC = 2,
            CHK = 3,
            DEC = 4,
            WDL = 5,
            XFR = 6
    }
}
