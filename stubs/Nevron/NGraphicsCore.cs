// Stand-in for the outside Nevron graphics core (Nevron.GraphicsCore): a colour fill with its
// transparency, and a numeric range.
namespace Nevron.GraphicsCore
{
	public class NColorFillStyle
	{
		public float TransparencyPercent { get; private set; }

		public void SetTransparencyPercent(float percent)
		{
			TransparencyPercent = percent;
		}
	}

	public class NRange1DD
	{
		public NRange1DD(double begin, double end)
		{
			Begin = begin;
			End = end;
		}

		public double Begin { get; }
		public double End { get; }
	}
}
