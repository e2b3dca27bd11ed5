// Stand-in for the vendor control library (not its code): button drawing styles.
namespace Infragistics.Win
{
    public enum UIElementButtonStyle
    {
        Default,
        Button3D,
        ButtonSoft,
        Flat,
        FlatBorderless,
        XPThemedHeader,
        Windows7Header,
        Popup,
        PopupBorderless,
        WindowsVistaButton,
        VisualStudio2005Toolbox,
        Office2010Button,
        Office2010CheckButton,
        Borderless,
        ToolbarButton,
        Office2007RibbonButton,
        Office2013Button,
    }
}
