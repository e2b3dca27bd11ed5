// Stand-in for the vendor control library (not its code): the visual style of a managed form.
namespace Infragistics.Win.UltraWinForm
{
    public enum UltraFormStyle
    {
        Default,
        Office2007,
        StyleManagerSetting,
        PresentationX,
        Office2010Black,
        Ribbon,
        WindowsVista,
        Office2013,
        ApplicationForm,
        OptionSet2010,
        Standard,
        Custom,
        Popup,
        Office2010,
        Format39,
        Flat,
        SystemNormal,
        OpenOffice,
        OfficeAppStyle,
        Glossy,
        ControlBox,
        Mac,
        GlassForm,
        TitledWindowLight,
    }
}
