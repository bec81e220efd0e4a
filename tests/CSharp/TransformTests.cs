/*
 * Checks the Transform module's rotate, stretch and corner-mapping calls on tiny single-colour
 * bitmaps. Arguments go by ref, as the module's signatures demand. Each result is compared pixel
 * by pixel as ARGB values. A stop request from the callback and a corner list that is too short
 * are also tested.
 */
using System.Drawing;
using TelvaLin.Paint;
using Xunit;

/// <summary>
/// The image transform, called as its module offers it: a bitmap mapped onto four corners.
/// </summary>
public class TransformTests
{
    /// <summary>
    /// SetPixel is slow, but these bitmaps hold at most 16 pixels.
    /// </summary>
    private static Bitmap Solid(int _Width, int _Height, Color _Color)
    {
        Bitmap bmp = new Bitmap(_Width, _Height);
        for (int x = 0; x < _Width; x++)
            for (int y = 0; y < _Height; y++)
                bmp.SetPixel(x, y, _Color);
        return bmp;
    }

    [Fact]
    public void RotatingByNinetyDegreesTurnsThePixelsAndSwapsTheSides()
    {
        Bitmap src = Solid(4, 2, Color.White);
        src.SetPixel(1, 0, Color.Red);
        double angle = 90.0;
        Color bg = Color.White;
        Bitmap dst = Transform.Rotate(ref src, ref angle, null, ref bg);
        // A quarter turn swaps the sides, so the 4 x 2 source should come back 2 x 4.
        Assert.Equal(new Size(2, 4), dst.Size);
        // A quarter turn clockwise on screen sends (x, y) to (height - 1 - y, x).
        Assert.Equal(Color.Red.ToArgb(), dst.GetPixel(1, 1).ToArgb());
        Assert.Equal(Color.White.ToArgb(), dst.GetPixel(0, 1).ToArgb());
        Assert.Equal(Color.White.ToArgb(), dst.GetPixel(1, 0).ToArgb());
    }

    [Fact]
    public void RotatingOntoABackgroundFillsTheCornersAndBlendsTheEdges()
    {
        Bitmap src = Solid(4, 4, Color.Red);
        double angle = 45.0;
        Color bg = Color.White;
        Bitmap dst = Transform.Rotate(ref src, ref angle, null, ref bg);
        // A 4 x 4 square turned 45 degrees spans 4 x (cos 45 + sin 45), about 5.66 pixels, which
        // the expected 6 x 6 rounds up.
        Assert.Equal(new Size(6, 6), dst.Size);
        Assert.Equal(Color.White.ToArgb(), dst.GetPixel(0, 0).ToArgb());
        Assert.Equal(Color.Red.ToArgb(), dst.GetPixel(3, 3).ToArgb());
        // Every pixel is opaque and a mix of red and white; (1, 1) lies on the edge, partly each.
        for (int x = 0; x < 6; x++)
            for (int y = 0; y < 6; y++)
            {
                Color c = dst.GetPixel(x, y);
                // Red is (255, 0, 0) and white is (255, 255, 255), so any blend of them keeps A
                // and R at 255 and has B equal to G.
                Assert.Equal(new[] { 255, 255, c.G }, new int[] { c.A, c.R, c.B });
            }
        // Pure red would give G 0 and pure white G 255, so a value in between shows that the edge
        // pixel is blended.
        Assert.InRange(dst.GetPixel(1, 1).G, 1, 254);
    }

    [Fact]
    public void DrawingAtAnOffsetPutsTheImageAtThoseCorners()
    {
        Bitmap src = Solid(2, 2, Color.Red);
        Bitmap dst = new Bitmap(6, 6);
        // The corners run top-left, top-right, bottom-right, bottom-left, giving (2, 1), (4, 1),
        // (4, 3), (2, 3): a 2 x 2 square shifted by (2, 1).
        double[] xCorner = { 2, 4, 4, 2 };
        double[] yCorner = { 1, 1, 3, 3 };
        Assert.True(Transform.TransformImage(ref src, ref dst, ref xCorner, ref yCorner, null));
        // Red should fill only x 2 to 3 and y 1 to 2; every other pixel should keep the new
        // bitmap's transparent black, whose ARGB is 0.
        for (int x = 0; x < 6; x++)
            for (int y = 0; y < 6; y++)
                Assert.Equal(x >= 2 && x < 4 && y >= 1 && y < 3 ? Color.Red.ToArgb() : 0, dst.GetPixel(x, y).ToArgb());
    }

    [Fact]
    public void StretchingTwiceDoublesTheSizeAndKeepsTheColour()
    {
        // Every channel differs, so a swapped channel would fail the check. Because the source is
        // one colour, the stretched pixels should match it exactly.
        Color colour = Color.FromArgb(255, 40, 120, 200);
        Bitmap src = Solid(3, 2, colour);
        double ratio = 2.0;
        Color bg = Color.White;
        Bitmap dst = Transform.Stretch(ref src, ref ratio, ref ratio, null, ref bg);
        Assert.Equal(new Size(6, 4), dst.Size);
        for (int x = 0; x < 6; x++)
            for (int y = 0; y < 4; y++)
                Assert.Equal(colour.ToArgb(), dst.GetPixel(x, y).ToArgb());
    }

    [Fact]
    public void ACallBackThatSaysStopEndsTheTransform()
    {
        Bitmap src = Solid(4, 4, Color.Blue);
        Bitmap dst = new Bitmap(4, 4);
        double[] xCorner = { 0, 4, 4, 0 };
        double[] yCorner = { 0, 0, 4, 4 };
        int calls = 0;
        // The callback returns true on its first call, since ++calls is already 1. The test
        // expects that to end the transform at once with false, after exactly one call.
        Assert.False(Transform.TransformImage(ref src, ref dst, ref xCorner, ref yCorner, _Done => ++calls > 0));
        Assert.Equal(1, calls);
    }

    [Fact]
    public void ThreeCornersAreRefused()
    {
        Bitmap src = Solid(2, 2, Color.Blue);
        Bitmap dst = new Bitmap(2, 2);
        double[] xCorner = { 0, 2, 2 };
        double[] yCorner = { 0, 0, 2 };
        // With only three corners, TransformImage should return false and CreateTransform should
        // return null.
        Assert.False(Transform.TransformImage(ref src, ref dst, ref xCorner, ref yCorner, null));
        Assert.Null(Transform.CreateTransform(ref src, ref xCorner, ref yCorner, null, Color.White));
    }
}
