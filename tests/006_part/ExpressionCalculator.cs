/*
 * Tests for the expression calculator, run in order against one window. Each calculation puts the
 * text into Text1, clicks Button1 and reads Label1, all on the UI thread. Results carry over from
 * one test to the next. Malformed input is driven without waiting, because it raises a modal error
 * box.
 */
using System;
using System.Diagnostics;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using Xunit;

// The expression calculator, driven through its window: the text typed into Text1 goes to the
// run-time's interpreter (runAlgoritm2) as "Window1.Label1.Text= "Result: " & <text>".
[TestCaseOrderer("InOrder", "Common")]
public class ExpressionCalculator
{
    // The window manager frames the window, as a desktop does, and holds it to its limits.
    private static readonly Process WindowManager = Ui.WindowManager();

    public ExpressionCalculator() => Ui.Start();

    private static runT Text1 => (runT)Ui.Obj("Window1.Text1");

    private static string Result => Ui.Run(() => ((runLb)Ui.Obj("Window1.Label1")).Props.Text);

    private static string Calculate(string expression)
    {
        Ui.Run(() =>
        {
            Text1.Props.Text = expression;
            ((runB)Ui.Obj("Window1.Button1")).PerformClick();
        });
        return Result;
    }

    [Fact]
    public void TheWindowOpensShowingTheDefaultExpressionsValue()
    {
        Assert.Equal("((1000+1000) * Radical(4))", Ui.Run(() => Text1.Props.Text));
        // (1000+1000) times the square root of 4 is 2000 × 2 = 4000.
        Assert.Equal("Result: 4000", Result);
    }

    [Fact]
    public void CalculateShowsTheValueOfTheExpression()
    {
        // The box, the button and the result lie whole in the window's inner area, as laid out.
        Assert.True(Ui.Run(() => new[] { "Text1", "Button1", "Label1" }.All(name =>
            ((Form)Ui.Obj("Window1.Window1")).ClientRectangle.Contains(((Control)Ui.Obj("Window1." + name)).Bounds))));
        Assert.Equal("Result: 14", Calculate("2*(3+4)"));
    }

    [Fact]
    public void EnterInTheBoxCalculatesAndOtherKeysDoNot()
    {
        Ui.Run(() => Text1.Props.Text = "3*3");
        Ui.KeyDown(Text1, Keys.A);
        // Label1 still shows 14, left from the previous test's 2*(3+4), because pressing A does
        // not calculate.
        Assert.Equal("Result: 14", Result);
        Ui.KeyDown(Text1, Keys.Enter);
        Assert.Equal("Result: 9", Result);
    }

    [Fact]
    public void ArithmeticFollowsPrecedenceAndParentheses()
    {
        Assert.Equal("Result: 7", Calculate("1+2*3"));
        Assert.Equal("Result: 9", Calculate("(1+2)*3"));
        // 10/4 is 2.5, and minus 1 gives 1.5, shown with a dot as the decimal separator.
        Assert.Equal("Result: 1.5", Calculate("10/4-1"));
        // The answer is 5, not 7, so subtraction groups from the left: (8-2)-1.
        Assert.Equal("Result: 5", Calculate("8-2-1"));
        // A leading minus is accepted: -6+10 = 4.
        Assert.Equal("Result: 4", Calculate("-2*3+10"));
    }

    [Fact]
    public void RadicalIsTheSquareRootOfItsArgument()
    {
        string result = Calculate("Radical(2)*Radical(2)");
        Assert.StartsWith("Result: ", result);
        // √2·√2 is not exactly 2 in doubles, so only 9 decimals are compared; the invariant
        // culture matches the dot in the output.
        Assert.Equal(2, double.Parse(result.Substring(8), CultureInfo.InvariantCulture), 9);
        Assert.Equal("Result: 3", Calculate("Radical(4+5)"));
    }

    [Fact]
    public void AmpersandJoinsTextsAfterTheArithmetic()
    {
        // 2+3 is evaluated before the joins, so the text is "1" & " and " & "5".
        Assert.Equal("Result: 1 and 5", Calculate("1 & \" and \" & 2+3"));
    }

    [Fact]
    public void AMalformedExpressionIsReportedAndTheProgramGoesOn()
    {
        // This sets the result to 2, which every failed expression below must leave unchanged.
        Calculate("6/3");
        foreach (string expression in new[] { "2+", "(2+3", "2 3", "Root(4)", "\"a\"*2" })
        {
            bool done = false;
            // Begin is used because PerformClick does not return until the modal error box is
            // closed; done shows that the handler then finishes.
            Ui.Begin(() =>
            {
                Text1.Props.Text = expression;
                ((runB)Ui.Obj("Window1.Button1")).PerformClick();
                done = true;
            });
            Form message = Ui.Modal();
            Assert.Equal("Error in the algorithm", Ui.Run(() => message.Text));
            Ui.Click(message, "OK");
            Assert.True(Ui.WaitFor(() => done));
            Assert.Equal("Result: 2", Result);
        }
        // Calculating still works after all five errors.
        Assert.Equal("Result: 6", Calculate("2*3"));
    }

    [Fact]
    public void ClosingTheMainWindowEndsTheProgram()
    {
        Ui.Run(() => ((Form)Ui.Obj("Window1.Window1")).Close());
        Assert.True(Ui.Ended());
    }
}
