// Stand-in for the web browser ActiveX control's wrapper (AxSHDocVw, not its code): the handler of a finished navigation.
namespace AxSHDocVw
{
	public delegate void DWebBrowserEvents2_NavigateComplete2EventHandler(object sender, DWebBrowserEvents2_NavigateComplete2Event e);
}
