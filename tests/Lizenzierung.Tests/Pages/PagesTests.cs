/*
 * Drives the licence pages without a user. MaskedEdit is fed text through its Text and
 * SelectedText properties. ProgressPage and LicenseLimitForm are opened in a PageNavigator and
 * advanced either by pumping the message loop with Pump or by calling the timer handler directly.
 * The page tests assert on which panels, labels and buttons are visible and on the navigator's
 * Result.
 */
using System;
using System.Diagnostics;
using System.Windows.Forms;
using Xunit;

namespace Lizenzierung.Tests.Pages
{
    // The licence pages: the key box's mask rules, the progress page's check and the limit page's countdown.
    public class PagesTests
    {
        /// <summary>
        /// Runs the Windows Forms message loop until the condition holds or ten seconds pass; it
        /// does not fail on a timeout itself, the asserts after it do.
        /// </summary>
        private static void Pump(Func<bool> done)
        {
            Stopwatch watch = Stopwatch.StartNew();
            while (!done() && watch.ElapsedMilliseconds < 10000)
            {
                Application.DoEvents();
                System.Threading.Thread.Sleep(10);
            }
        }

        [Fact]
        public void MaskUppercasesAndInsertsLiterals()
        {
            MaskedEdit edit = new MaskedEdit();
            // 'X' takes a letter or digit and uppercases it, and the '-' is placed by the mask, so
            // ten characters fill 'ABCDE-12345'.
            edit.Mask = "XXXXX-XXXXX";
            edit.Text = "abcde12345";
            Assert.Equal("ABCDE-12345", edit.Text);
            // 'x' keeps the case, '\X' is a literal X placed by the mask and '#' takes a digit, so
            // 'ab12' becomes 'abX12'.
            edit.Mask = @"xx\X##";
            edit.Text = "ab12";
            Assert.Equal("abX12", edit.Text);
        }

        [Fact]
        public void PasteReplacesTheSelectionAndInsertsAtTheCaret()
        {
            MaskedEdit edit = new MaskedEdit();
            edit.Mask = "XXXXX-XXXXX";
            edit.Text = "abcde12345";
            edit.SelectionStart = 1;
            edit.SelectionLength = 2;
            // Characters 1 and 2, 'bc', are replaced by 'xy', which the mask uppercases.
            edit.SelectedText = "xy";
            Assert.Equal("AXYDE-12345", edit.Text);
            edit.Text = "abc";
            edit.SelectionStart = 1;
            edit.SelectionLength = 0;
            // With an empty selection, the text is inserted at the caret and the rest shifts
            // right; the trim drops whatever fills the unfilled positions.
            edit.SelectedText = "z";
            Assert.Equal("AZBC", edit.Text.TrimEnd(' ', '-', '_'));
        }

        [Theory]
        [InlineData("XXXXX-XXXXX", "abc!e12345")]
        [InlineData("XXXXX-XXXXX", "abcde123456")]
        [InlineData("###", "1a2")]
        public void MaskRejectsWhatItForbids(string mask, string text)
        {
            MaskedEdit edit = new MaskedEdit();
            edit.Mask = mask;
            // A forbidden character, one character too many or a letter in a digit slot throws,
            // and none of the text is kept.
            Assert.Throws<ArgumentOutOfRangeException>(() => edit.Text = text);
            Assert.Equal("", edit.Text);
        }

        [Fact]
        public void DeniedCheckShowsTheFailurePanel()
        {
            using (PageNavigator navigator = new PageNavigator())
            {
                // The context carries no licence, only the test's own type, so the check is
                // refused.
                navigator.Context = new EvaluationContext(null, typeof(PagesTests));
                navigator.Navigated += delegate { };
                ProgressPage page = new ProgressPage(new LicenseDocument());
                navigator.Show();
                navigator.Open(page, false);
                // The check runs while messages are pumped; the test waits until the failure panel
                // appears.
                Pump(() => page.ErrorPanel.Visible);
                Assert.True(page.ErrorPanel.Visible);
                Assert.True(page.ActionButton.Visible && page.BackButton.Visible);
                // A refused check must not leave IDIGNORE, the result that a Ready check gives in
                // the next test.
                Assert.NotEqual(LicenseState.IDIGNORE, navigator.Result);
            }
        }

        [Theory]
        [InlineData((int)ConnectionState.Ready, (int)LicenseState.IDIGNORE)]
        [InlineData((int)ConnectionState.Stopped, (int)LicenseState.IDABORT)]
        [InlineData((int)ConnectionState.Installing, 0)]
        public void CheckResultLeadsWhereTheStateSays(int result, int target)
        {
            // The states arrive as ints from the inline data and are cast back here: Ready leads
            // to IDIGNORE, Stopped to IDABORT, and Installing to no result at all.
            ConnectionState state = (ConnectionState)result;
            using (PageNavigator navigator = new PageNavigator())
            {
                navigator.Navigated += delegate { };
                ProgressPage page = new ProgressPage(new LicenseDocument());
                page.ShowHeaderValue = false;
                navigator.Open(page, false);
                navigator.Show();
                // Completion goes to page.OnCheckCompleted; the thread is not kept, so the test
                // relies on its constructor starting the work.
                new ValidationThread(delegate { return state; }, new EvaluationContext(null, typeof(PagesTests)), false, null, page.OnCheckCompleted);
                // Waits until a result is set or the wait label shows; Installing leaves Result at
                // 0 and shows the label instead.
                Pump(() => navigator.Result != 0 || page.WaitLabel.Visible);
                Assert.Equal((LicenseState)target, navigator.Result);
                Assert.Equal(state == ConnectionState.Installing, page.WaitLabel.Visible);
                Assert.False(page.ErrorPanel.Visible);
            }
        }

        [Fact]
        public void LimitPageOffersToContinueWhenTheCountdownHasRunOut()
        {
            using (PageNavigator navigator = new PageNavigator())
            {
                LicenseLimitForm page = new LicenseLimitForm(new LicenseFeature());
                navigator.Open(page, false);
                // OnActivate starts the countdown: the timer runs, and the secondary button shows
                // the seconds left, here 10.
                page.OnActivate();
                Assert.True(page.RefreshTimer.Enabled);
                Assert.Equal("10", page.SecondaryButton.Text);
                // The timer handler is called directly instead of waiting for real ticks; after
                // CountdownSeconds minus one ticks, the button reads '1' and is still disabled.
                for (int i = 1; i < LicenseLimitForm.CountdownSeconds; i++)
                {
                    page.OnRefreshTick(null, EventArgs.Empty);
                }
                Assert.False(page.SecondaryButton.Enabled);
                Assert.Equal("1", page.SecondaryButton.Text);
                // The last tick ends the countdown: the button is enabled and the timer stops.
                page.OnRefreshTick(null, EventArgs.Empty);
                Assert.True(page.SecondaryButton.Enabled);
                Assert.False(page.RefreshTimer.Enabled);

                // Activating the page again restarts the countdown with the button disabled.
                page.OnActivate();
                Assert.False(page.SecondaryButton.Enabled);
                // Taking the page out of the navigator's page area stops the timer.
                navigator.PageArea.Controls.Remove(page);
                Assert.False(page.RefreshTimer.Enabled);
            }
        }
    }
}
