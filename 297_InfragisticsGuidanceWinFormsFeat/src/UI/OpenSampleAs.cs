// OpenSampleAs (how a sample is opened; MainForm and FeatureBrowserController use its three values) is in none of
// this part's files: written from its users.
namespace Infragistics.Guidance.WinForms.FeatureBrowser.UI
{
    public enum OpenSampleAs
    {
        Executable,
        CSharpSolution,
        VBSolution
    }
}
