/*
 * Draws a horizontal trend line at a fixed Y value on the chart. Calculate receives the raw series
 * data, finds its largest X and stores a two-point line from X=0 to that maximum. The chart then
 * reads those points through GetXValues and GetYValues.
 */
using C1.Win.C1Chart;

namespace EvviZo
{
    public class CustomTrendLine : ICustomTrendLine
    {
        private double[] _xx;               // 近似曲線のX値
        private double[] _yy = null;        // 近似曲線のY値
        private double _fixedY;             // 固定のY値

        public CustomTrendLine(double y)
        {
            _fixedY = y;
            // _xx stays null until Calculate runs, so before that only the Y values exist.
            _yy = new double[] { y, y };
        }

        public void Calculate(TrendLine tl, double[] x, double[] y)
        {
            // 生データ(実測値)のXデータとYデータが渡される

            if ((x == null) || (x.Length == 0) || (y == null) || (y.Length == 0))
            {
                // Missing or empty input clears both arrays, so both getters then return null.
                _xx = null;
                _yy = null;
                return;
            }

            double x_max = x[0];
            // Linear scan for the largest X; e.g. x = {3, 7, 5} gives x_max = 7, so the line runs
            // from (0, y) to (7, y).
            for (int i = 1; i <= x.Length - 1; i++)
            {
                if (x[i] > x_max)
                {
                    x_max = x[i];
                }
            }

            // 近似曲線のデータは線形回帰等で生成したいXとYの値。
            _xx = new double[] { 0, x_max };    // X値（固定）
            _yy = new double[] { _fixedY, _fixedY };
        }

        public double[] GetXValues()
        {
            return _xx;
        }

        public double[] GetYValues()
        {
            return _yy;
        }

        public double GetY(double x)
        {
            // 補間平均の計算に使用する。渡されたＸ値に対応する近似曲線のＹ値を返す。
            double y = 0;

            return y;
        }

        public string Text
        {
            get
            {
                return "診療記録日";
            }
        }
    }
}
