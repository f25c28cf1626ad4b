/*
 * Minimal progress display that can be cleared, gain text lines, and show a range and position.
 */
namespace com.galdalor.pelnevan.synergy.AsupWrangler {
    public interface ISimplyDisplayProgress {
        void ClearDisplay();
        void AddLine(string line);
        void SetProgress(int min, int val, int max);
    }
}
