/*
 * Tests for the body-mass-index calculator: weight and height go into two boxes, and the verdict
 * is read back from the label while the number comes from the memory component.
 */
using System.Windows.Forms;
using Xunit;

// The body-mass-index calculator, driven through its window as Initial builds it.
[TestCaseOrderer("InOrder", "Common")]
public class BodyMassIndex
{
    /// <summary>
    /// A new instance for each test starts the program again.
    /// </summary>
    public BodyMassIndex() => Ui.Start();

    private static string Calculate(string weight, string height) => Ui.Run(() =>
    {
        ((runT)Ui.Obj("Window1.TextWeight")).Props.Text = weight;
        ((runT)Ui.Obj("Window1.TextHeight")).Props.Text = height;
        ((runB)Ui.Obj("Window1.ButtonResult")).PerformClick();
        return ((runLb)Ui.Obj("Window1.LabelResult")).Props.Text;
    });

    private static double Result => Ui.Run(() => (double)((runM)Ui.Obj("Window1.MemoryResult")).Props.Value);

    [Fact]
    public void CalculateGivesTheVerdictOfWeightOverHeightSquared()
    {
        // 100 / 1.5² = 100 / 2.25 ≈ 44.4, which is past the fat limit.
        Assert.Equal("You are fat!", Calculate("100", "1.50"));
        Assert.Equal(44.4, Result, 1);
        // 70 / 1.75² = 70 / 3.0625 ≈ 22.9.
        Assert.Equal("Your weight is normal", Calculate("70", "1.75"));
        Assert.Equal(22.9, Result, 1);
        // A comma as the decimal separator also works: 50 / 3.0625 ≈ 16.3.
        Assert.Equal("You have a lack of weight", Calculate("50", "1,75"));
        Assert.Equal(16.3, Result, 1);
    }

    [Fact]
    public void KeysTypedIntoTheBoxesPassThroughTheirFilter()
    {
        Assert.False(Ui.Press((Control)Ui.Obj("Window1.TextWeight"), 'a'));
        Assert.False(Ui.Press((Control)Ui.Obj("Window1.TextHeight"), '7'));
    }

    [Fact]
    public void ClosingTheMainWindowEndsTheProgram()
    {
        Ui.Run(() => ((Form)Ui.Obj("Window1.Window1")).Close());
        Assert.True(Ui.Ended());
    }
}
