/*
 * Names ten wizard steps with explicit consecutive values, from Welcome at 0 to Finish at 9,
 * without gaps.
 */
namespace EvteRel.DataSources.Forms
{
    public enum enumWizardStepNames
    {
        Welcome=0,
        SelectLayer=1,
        SelectAddModify=2,
        SelectColumnLayer=3,
        SelectColumnShow=4,
        SelectDataSource = 5,
        SelectTable = 6,
        SelectColumnDataSource = 7,
        SelectColumnsShowDataSource = 8,
        Finish=9
    }
}
