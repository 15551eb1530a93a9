/*
 * Defines two data source kinds, Excel and Access, as values 0 and 1.
 */
namespace EvteRel.DataSources.Classes
{
    public enum eDataSources
    {
        Excel=0,
        Access=1
    }
}
