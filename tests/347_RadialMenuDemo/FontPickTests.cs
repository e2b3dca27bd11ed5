using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using RadialMenuDemo;
using Xunit;

// Down moves the open Font Type list's selection; after a font is clicked in it, typing reaches the text box.
public class FontPickTests
{
    private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;

    /// <summary>A key of the keyboard, through Mono's message loop (where a drop-down holding the keyboard takes the keys first).</summary>
    private static void Key(Control control, int message, int key)
    {
        MethodInfo post = typeof(Control).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethods(BindingFlags.Static | BindingFlags.NonPublic).First(m => m.Name == "PostMessage" && m.GetParameters().Length == 4);
        post.Invoke(null, new object[] { control.Handle, Enum.ToObject(post.GetParameters()[1].ParameterType, message), (IntPtr)key, IntPtr.Zero });
        ApplicationContext loop = new ApplicationContext();
        control.BeginInvoke(new MethodInvoker(loop.ExitThread));
        Application.Run(loop);
    }

    [Fact]
    public void DownMovesTheList_AndAFontClickedInItApplies_AndTypingReachesTheTextBox()
    {
        SampleForm form = new SampleForm();
        try
        {
            var open = RadialKeyboardTests.OpenFontList(form);
            ListBox list = open.List;
            open.Text.SelectAll();
            list.SelectedIndex = 0;
            Key(list, 0x100, (int)Keys.Down);
            Assert.Equal(1, list.SelectedIndex);
            // A click on the list's last font picks it.
            list.TopIndex = list.Items.Count - 1;
            System.Drawing.Rectangle item = list.GetItemRectangle(list.Items.Count - 1);
            typeof(Control).GetMethod("OnMouseClick", Instance).Invoke(list, new object[] { new MouseEventArgs(MouseButtons.Left, 1, item.X + 2, item.Y + 2, 0) });
            Application.DoEvents();
            Assert.False(open.Values.IsDroppedDown);
            Assert.Equal(list.Items[list.Items.Count - 1], open.Text.SelectionFont.Name);
            Key(open.Text, 0x102, 'x');
            Assert.Equal("x", open.Text.Text);
        }
        finally
        {
            form.Close();
        }
    }
}
