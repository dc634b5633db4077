using System.Reflection;
using TelvoVan.DotNetHelp;
using Xunit;

// The forms and the registry are shared by the whole process: one test at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

// Rules of the editor blocks that run without an HTML engine.
public class BlockTests
{
    const BindingFlags BF = BindingFlags.NonPublic | BindingFlags.Instance | BindingFlags.Static;

    [Fact]
    public void LinkEventsWithoutSubscriberDoNothing()
    {
        HtmlBlockComponent b = new HtmlBlockComponent();
        foreach (string m in new[] { "LinkClicked", "LinkOver" })
            typeof(HtmlBlockComponent).GetMethod(m, BF).Invoke(b, new object[] { "MFHUIN:1" });
    }

    [Fact]
    public void PublishedIconTellsTheUsersOwnFromOthers()
    {
        Microsoft.Win32.Registry.SetValue(Common.UserRegKey, "userName", "anna");
        MethodInfo icon = typeof(HtmlBlockComponent).Assembly.GetType("TelvoVan.DotNetHelp.common").GetMethod("GetItemIcon", BF);
        Assert.Equal(5, icon.Invoke(null, new object[] { "ANNA", false, false, true, 3 }));
        Assert.Equal(2, icon.Invoke(null, new object[] { "boris", false, false, true, 3 }));
    }
}
