/*
 * Tests Form1 by clicking its real controls and reading its private fields wert and noten through
 * reflection; wert holds the note number that the start click chose. Each test shows the default
 * Form1 instance, and Dispose clears that default slot when the test ends. All tests share that
 * one static slot, so the assembly attribute turns off parallel test runs.
 */
using System;
using System.Drawing;
using System.Reflection;
using beep_for_fun.My;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace beep_for_fun.Tests
{
    public class Form1Tests : IDisposable
    {
        readonly Form1 form = MyProject.Forms.Form1;

        public Form1Tests()
        {
            form.Show();
        }

        public void Dispose()
        {
            MyProject.Forms.Form1 = null;
        }

        T Field<T>(string name)
        {
            // If no field has this name, GetField returns null and GetValue throws
            // NullReferenceException. If the stored value is not a T, the cast throws
            // InvalidCastException.
            return (T)typeof(Form1).GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(form);
        }

        int Played => Field<int>("wert");

        [Fact]
        public void StartPicksANoteOfTheTableAndWaitsForTheGuess()
        {
            form.Button1.PerformClick();

            Assert.False(form.Button1.Enabled);
            Assert.True(form.ComboBox1.Enabled);
            Assert.False(form.startbuttonani.Enabled);
            // Note numbers start at 1, so the 51 combo box items map to numbers 1 through 51.
            Assert.InRange(Played, 1, 51);
            float[] noten = Field<float[]>("noten");
            Assert.Equal(261.63f, noten[1]);
            Assert.Equal(440f, noten[14]);
            Assert.Equal(493.88f, noten[17]);
            Assert.Equal(880f, noten[31]);
            Assert.Equal(1760f, noten[48]);
        }

        void AssertReadyForRetry()
        {
            Assert.Equal("Retry!", form.Button1.Text);
            Assert.True(form.Button1.Enabled);
            Assert.False(form.ComboBox1.Enabled);
            Assert.True(form.startbuttonani.Enabled);
        }

        [Fact]
        public void GuessingThePlayedNoteIsRight_ARetryJudgesTheSameChoiceAgain()
        {
            form.Button1.PerformClick();
            // The combo box is zero-based, so the played note 7 sits at index 6.
            int chosen = Played - 1;
            form.ComboBox1.SelectedIndex = chosen;

            Assert.Equal("RICHTIG!", form.Label1.Text);
            Assert.Equal(Color.Green, form.Label1.ForeColor);
            Assert.Equal(form.ComboBox1.Items[Played - 1] + " stimmt!", form.Label2.Text);
            AssertReadyForRetry();

            // The second start click may choose another note. So the expected suffix depends on
            // whether the new Played - 1 still equals the kept index.
            form.Button1.PerformClick();
            form.ComboBox1.SelectedIndex = chosen;
            Assert.Equal(form.ComboBox1.Items[Played - 1] + (Played - 1 == chosen ? " stimmt!" : " wärs gewesen"), form.Label2.Text);
            AssertReadyForRetry();
        }

        [Fact]
        public void GuessingAnotherNoteIsWrongAndNamesThePlayedOne()
        {
            form.Button1.PerformClick();
            // The index shifts one past the played note and wraps. Played 5 gives index 5, which
            // is note 6, and Played 51 gives index 0, which is note 1. The guess is therefore
            // never Played - 1.
            form.ComboBox1.SelectedIndex = Played % 51;

            Assert.Equal("FALSCH!", form.Label1.Text);
            Assert.Equal(Color.Red, form.Label1.ForeColor);
            Assert.Equal(form.ComboBox1.Items[Played - 1] + " wärs gewesen", form.Label2.Text);
            AssertReadyForRetry();
        }

        [Fact]
        public void EachAnimationTickMovesTheStartTextToTheNextAlignment()
        {
            MethodInfo tick = typeof(Form1).GetMethod("startbuttonani_Tick", BindingFlags.NonPublic | BindingFlags.Instance);
            var seen = new System.Collections.Generic.List<ContentAlignment> { form.Button1.TextAlign };
            ContentAlignment[] expected = {
                ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight,
                ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight,
                ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight,
                ContentAlignment.TopLeft };

            // expected[0] is the alignment captured before any tick, so the loop starts at 1. Nine
            // ticks walk through all nine alignments and wrap back to TopLeft.
            for (int i = 1; i < expected.Length; i++)
            {
                tick.Invoke(form, new object[] { form.startbuttonani, EventArgs.Empty });
                seen.Add(form.Button1.TextAlign);
            }

            Assert.Equal(expected, seen.ToArray());
        }
    }
}
