using System.IO;
using System.Reflection;
using Infragistics.Win.UltraWinTree;
using Xunit;

namespace WinSchedulePrintDemo.Tests
{
    public class ImportCalendarDataTests
    {
        // File > Import Calendar Data in 403 loads an exported file and the main dialog's owner list is built again from it.
        [Fact]
        public void ImportCalendarData_LoadsTheExportedFile_AndRebuildsTheOwnerList()
        {
            MainDialogTests.Run((main, child) =>
            {
                const BindingFlags flags = BindingFlags.Instance | BindingFlags.NonPublic;
                System.Type type = typeof(WinSchedule_Print_Demo_VB.CalendarInfoDialog);
                string file = Path.GetTempFileName();
                try
                {
                    // What Export and Import do once their file dialogs gave the file.
                    type.GetMethod("StreamHelper", flags).Invoke(child, new object[] { false, file });
                    child.CalendarInfo.Owners.Add("ann", "Ann");
                    type.GetMethod("StreamHelper", flags).Invoke(child, new object[] { true, file });
                    type.GetMethod("OnAfterLoadScheduleInfo", flags).Invoke(child, null);
                }
                finally
                {
                    File.Delete(file);
                }
                UltraTree tree = (UltraTree)typeof(MainDialog).GetField("treCalendarList", flags).GetValue(main);
                Assert.Null(tree.GetNodeByKey("ann"));
                Assert.Equal("Owner 20", tree.GetNodeByKey("Owner20").Text);
            });
        }
    }
}
