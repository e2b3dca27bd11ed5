/*
 * Form extensions that open code viewers and set images. OpenCodeViewer keeps one CodeViewer
 * window per code type and reuses an open one. The two LoadImagesFor overloads set images from
 * ResourceManager on the C# and VB code buttons and on splitter buttons. The button overload first
 * hands the splitters to the splitter overload, then styles each button only when both the button
 * and its main image exist. The currentForm argument only serves as the extension receiver; no
 * method reads its state.
 */
using System.Linq;
using Infragistics.Win.Misc;

namespace System.Windows.Forms
{
    public static class FormManager
    {
        public static void OpenCodeViewer(this Form currentForm, CodeType codeType, string code, string codeTitle)
        {
            // Viewers are found by a Tag equal to the code type's name. The direct string cast
            // throws InvalidCastException for any open form whose Tag is a non-string object.
            foreach (Form openedForm in Application.OpenForms.Cast<Form>().ToList())
            {
                if ((string)openedForm.Tag == codeType.ToString())
                {
                    openedForm.Activate();
                    // An existing viewer is only brought to the front; its text and caption keep
                    // their old values, not the new code.
                    return;
                }
            }

            // The new viewer is tagged with the code type so later calls find it. Code must be
            // RTF, because the Rtf setter throws ArgumentException for text that is not valid RTF.
            new Infragistics.Extension.CodeViewer
            {
                richTextBox1 = { Rtf = code },
                Tag = codeType.ToString(),
                ultraFormManager1 = { FormStyleSettings = { Caption = codeTitle } }
            }.Show();
        }

        public static void LoadImagesFor(this Form currentForm, UltraButton btnCodeCs, UltraButton btnCodeVb, 
             UltraSplitter splitterTop = null, UltraSplitter splitterRight = null, UltraSplitter splitterBottom = null)
        {
            
            // we process the splitter for buttons
            currentForm.LoadImagesFor(splitterTop, splitterRight, splitterBottom);


            // CS.png controls all the C# button styling: if it is missing, the button keeps its
            // default look, including its text.
            System.Drawing.Image image = Infragistics.Extension.ResourceManager.GetImage("CS.png");
            
            if (btnCodeCs != null && image != null)
            {
                btnCodeCs.BackColor = System.Drawing.Color.Transparent;
                btnCodeCs.Appearance.BorderAlpha = Infragistics.Win.Alpha.Transparent;
                btnCodeCs.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft;
                btnCodeCs.ShowFocusRect = false;
                btnCodeCs.UseAppStyling = false;
                btnCodeCs.UseHotTracking = Infragistics.Win.DefaultableBoolean.True;
                btnCodeCs.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
                // Text is cleared so that only the background image shows.
                btnCodeCs.Text = string.Empty;
                btnCodeCs.Appearance.ImageBackground = image;
                // The disabled and hot-track images are assigned even if their lookup returns
                // null.
                btnCodeCs.Appearance.ImageBackgroundDisabled = Infragistics.Extension.ResourceManager.GetImage("CS_Disabled.png");
                btnCodeCs.HotTrackAppearance.ImageBackground = Infragistics.Extension.ResourceManager.GetImage("CS_HotTrack.png");
            }

            

            // The VB button gets the same styling with its own images, checked on its own, so one
            // button can be styled while the other is not.
            System.Drawing.Image imageVb = Infragistics.Extension.ResourceManager.GetImage("VB.png");
            
            if (btnCodeVb != null && imageVb != null)
            {
                btnCodeVb.BackColor = System.Drawing.Color.Transparent;
                btnCodeVb.Appearance.BorderAlpha = Infragistics.Win.Alpha.Transparent;
                btnCodeVb.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft;
                btnCodeVb.ShowFocusRect = false;
                btnCodeVb.UseAppStyling = false;
                btnCodeVb.UseHotTracking = Infragistics.Win.DefaultableBoolean.True;
                btnCodeVb.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
                btnCodeVb.Text = string.Empty;
                btnCodeVb.Appearance.ImageBackground = imageVb;
                btnCodeVb.Appearance.ImageBackgroundDisabled = Infragistics.Extension.ResourceManager.GetImage("VB_Disabled.png");
                btnCodeVb.HotTrackAppearance.ImageBackground = Infragistics.Extension.ResourceManager.GetImage("VB_HotTrack.png");
            }
        }

        /// <summary>
        /// Null splitters are skipped, so callers may pass any subset. Each splitter gets one arrow
        /// for its normal button and the opposite arrow for its collapsed state.
        /// </summary>
        public static void LoadImagesFor(this Form currentForm, UltraSplitter splitterTop = null, UltraSplitter splitterRight = null, UltraSplitter splitterBottom = null)
        {
           
            // left/top splitter
            if (splitterTop != null)
            {
                splitterTop.ButtonAppearance.Image = Infragistics.Extension.ResourceManager.GetImage("ArrowUp.png");
                splitterTop.CollapsedButtonAppearance.Image = Infragistics.Extension.ResourceManager.GetImage("ArrowDown.png");
            }


            // right splitter
            if (splitterRight != null)
            {
                splitterRight.ButtonAppearance.Image = Infragistics.Extension.ResourceManager.GetImage("ArrowRight.png");
                splitterRight.CollapsedButtonAppearance.Image = Infragistics.Extension.ResourceManager.GetImage("ArrowLeft.png");
            }


            // bottom splitter
            if (splitterBottom != null)
            {
                splitterBottom.ButtonAppearance.Image = Infragistics.Extension.ResourceManager.GetImage("ArrowDown.png");
                splitterBottom.CollapsedButtonAppearance.Image = Infragistics.Extension.ResourceManager.GetImage("ArrowUp.png");
            }
        }
    }

}
