/*
 * Resamples a bitmap onto a quadrilateral given by four corner points, weighting by exact area:
 * each source pixel becomes a four-sided shape in destination space, and its color is added to
 * every destination pixel it covers in proportion to the covered area. Rotate, Stretch and the two
 * skew helpers only compute corners and pass them to CreateTransform, which shifts them to
 * non-negative coordinates, allocates and clears the output and calls TransformImage.
 * TransformImage maps every source pixel corner with CreateGrid, then for each source/destination
 * pixel pair calls PixOverlap, which relies on PtInConvexQuad, SortPoints and Area. All working
 * data sits in static fields that TransformImage resets on each call, so calls must not overlap,
 * and DJ and Corners must be set before CreateGrid or PixOverlap run.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Linq;
using System.Linq.Expressions;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace TelvaLin.Paint
{
	[StandardModule]
	internal sealed class Transform
	{
		/// <summary>
		/// Number of valid points in PolyOverlap; PixOverlap resets and fills it, and SortPoints
		/// and Area read only that many.
		/// </summary>
		private static int PolyOverlapSize;

		private struct Pnt
		{
			public double X;
			public double Y;
		}

		/// <summary>
		/// Accumulator for one destination pixel: R, G and B hold color times covered area summed
		/// over source pixels, and A holds the total covered area, so R / A is the weighted
		/// average.
		/// </summary>
		private struct DblRGBQuad
		{
			public double R;
			public double G;
			public double B;
			public double A;
		}

		/// <summary>
		/// Unit square of the current destination pixel, in order (0,0), (1,0), (1,1), (0,1);
		/// TransformImage sets it.
		/// </summary>
		private static Pnt[] Corners = new Pnt[4];

		/// <summary>
		/// Next-vertex table 0→1→2→3→0, used to walk the four edges of a quad.
		/// </summary>
		private static int[] DJ = new int[4];
		/// <summary>
		/// Vertices of the overlap between the unit square and a source pixel's shape.
		/// </summary>
		private static Pnt[] PolyOverlap;
		/// <summary>
		/// The current source pixel's four mapped corners in destination coordinates, in source
		/// order top-left, top-right, bottom-right, bottom-left.
		/// </summary>
		private static Pnt[] PolyPixel;
		/// <summary>
		/// PolyPixel shifted so the current destination pixel becomes the unit square.
		/// </summary>
		private static Pnt[] PolyOffSetPixel;
		/// <summary>
		/// Mapped source pixel corners, (Width + 1) × (Height + 1) points stored at index x +
		/// y·(Width + 1).
		/// </summary>
		private static Pnt[] PixelGrid;
		/// <summary>
		/// Clamps to 0..255, then rounds; for example -3 gives 0 and 127.6 gives 128.
		/// </summary>
		private static byte ByteRange(double A)
		{
			if (A < 0.0)
				return 0;
			else if (A > 255.0)
				return 255;
			else
				return Convert.ToByte(Math.Round(A));
		}

		/// <summary>
		/// Shoelace formula as a fan from point 0: SortPoints has moved point 0 to the origin in
		/// effect, so the edges touching it add nothing and only pairs 1..n-2 are summed. Fewer
		/// than three points give 0.
		/// </summary>
		private static double Area()
		{
			double TempValue = default;
			int I;
			for (I = 1; I <= PolyOverlapSize - 2; I = (I + 1))
				TempValue += checked(PolyOverlap[I].X * PolyOverlap[I + 1].Y - PolyOverlap[I + 1].X * PolyOverlap[I].Y);
			return Math.Abs(TempValue) / 2.0;
		}

		/// <summary>
		/// Makes points 1..n-1 relative to point 0, then insertion-sorts them by angle around point
		/// 0, which puts a convex polygon in boundary order for Area.
		/// </summary>
		private static void SortPoints()
		{
			int I;
			int Start;
			Pnt TempPnt;

			for (I = 1; I <= PolyOverlapSize - 1; I = (I + 1))
			{
				PolyOverlap[I].X = PolyOverlap[I].X - PolyOverlap[0].X;
				PolyOverlap[I].Y = PolyOverlap[I].Y - PolyOverlap[0].Y;
			}

			// Three or fewer points need no ordering, since Area takes the absolute value and a
			// triangle's area does not depend on vertex order.
			if (PolyOverlapSize <= 3)
				return;
			for (I = 2; I <= PolyOverlapSize - 1; I = (I + 1))
			{
				int K = I;
				while (checked(PolyOverlap[K - 1].X * PolyOverlap[I].Y - PolyOverlap[K - 1].Y * PolyOverlap[I].X) < 0.0)
				{
					K = checked(K - 1);
					if (K == 1)
						break;
				}

				if (I != K)
				{
					TempPnt = PolyOverlap[I];
					for (Start = I; Start >= K + 1; Start = checked(Start - 1))
						PolyOverlap[Start] = PolyOverlap[checked(Start - 1)];
					PolyOverlap[K] = TempPnt;
				}
			}
		}

		/// <summary>
		/// Checks that the cross product for every edge of PolyOffSetPixel has the same sign; a
		/// zero is ignored, so points on an edge count as inside. The sign test assumes a convex
		/// shape.
		/// </summary>
		private static bool PtInConvexQuad(ref Pnt Pt)
		{
			int Sign = default, J;
			int I = 0;
			do
			{
				J = DJ[I];
				double E = (PolyOffSetPixel[I].X - Pt.X) * (PolyOffSetPixel[J].Y - Pt.Y) - (PolyOffSetPixel[J].X - Pt.X) * (PolyOffSetPixel[I].Y - Pt.Y);
				if (E > 0.0)
				{
					if (Sign == -1)
						return false;
					Sign = 1;
				}
				else if (E < 0.0)
				{
					if (Sign == 1)
						return false;
					Sign = -1;
				}

				I = checked(I + 1);
			}
			while (I <= 3);
			return true;
		}

		/// <summary>
		/// Collects the vertices of the overlap between the shifted source pixel and the unit
		/// square: shape vertices inside the square, square corners inside the shape, and each
		/// shape edge's crossings with x = 0, x = 1, y = 0 and y = 1. Then it sorts them and
		/// returns their area, the fraction of the destination pixel that is covered.
		/// </summary>
		private static double PixOverlap()
		{
			PolyOverlapSize = 0;
			int I = 0;
			do
			{
				// Vertices on the square's boundary are taken here; the strict tests below then
				// skip crossings that would repeat them and also never divide by a zero
				// difference.
				if (PolyOffSetPixel[I].X >= 0.0 & PolyOffSetPixel[I].X <= 1.0 & PolyOffSetPixel[I].Y >= 0.0 & PolyOffSetPixel[I].Y <= 1.0)
				{
					PolyOverlap[PolyOverlapSize].X = PolyOffSetPixel[I].X;
					PolyOverlap[PolyOverlapSize].Y = PolyOffSetPixel[I].Y;
					PolyOverlapSize = checked(PolyOverlapSize + 1);
				}

				if (PtInConvexQuad(ref Corners[I]))
				{
					PolyOverlap[PolyOverlapSize] = Corners[I];
					PolyOverlapSize = checked(PolyOverlapSize + 1);
				}

				int J = DJ[I];
				double T;
				double MinX = Math.Min(PolyOffSetPixel[I].X, PolyOffSetPixel[J].X);
				double MinY = Math.Min(PolyOffSetPixel[I].Y, PolyOffSetPixel[J].Y);
				double MaxX = Math.Max(PolyOffSetPixel[I].X, PolyOffSetPixel[J].X);
				double MaxY = Math.Max(PolyOffSetPixel[I].Y, PolyOffSetPixel[J].Y);
				if (MinX < 0.0 & 0.0 < MaxX)
				{
					// Example: edge (-1, 0.2) to (1, 0.6) gives T = 0.2 + 1·(-0.4)/(-2) = 0.4, the
					// y where it meets x = 0.
					T = PolyOffSetPixel[I].Y + -PolyOffSetPixel[I].X * (PolyOffSetPixel[I].Y - PolyOffSetPixel[J].Y) / (PolyOffSetPixel[I].X - PolyOffSetPixel[J].X);
					if (T >= 0.0 & T <= 1.0)
					{
						PolyOverlap[PolyOverlapSize].X = 0.0;
						PolyOverlap[PolyOverlapSize].Y = T;
						PolyOverlapSize = checked(PolyOverlapSize + 1);
					}
				}

				if (MinX < 1.0 & 1.0 < MaxX)
				{
					T = PolyOffSetPixel[I].Y + (1.0 - PolyOffSetPixel[I].X) * (PolyOffSetPixel[I].Y - PolyOffSetPixel[J].Y) / (PolyOffSetPixel[I].X - PolyOffSetPixel[J].X);
					if (T >= 0.0 & T <= 1.0)
					{
						PolyOverlap[PolyOverlapSize].X = 1.0;
						PolyOverlap[PolyOverlapSize].Y = T;
						PolyOverlapSize = checked(PolyOverlapSize + 1);
					}
				}

				if (MinY < 0.0 & 0.0 < MaxY)
				{
					T = PolyOffSetPixel[I].X + -PolyOffSetPixel[I].Y * (PolyOffSetPixel[I].X - PolyOffSetPixel[J].X) / (PolyOffSetPixel[I].Y - PolyOffSetPixel[J].Y);
					if (T >= 0.0 & T <= 1.0)
					{
						PolyOverlap[PolyOverlapSize].X = T;
						PolyOverlap[PolyOverlapSize].Y = 0.0;
						PolyOverlapSize = checked(PolyOverlapSize + 1);
					}
				}

				if (MinY < 1.0 & 1.0 < MaxY)
				{
					T = PolyOffSetPixel[I].X + (1.0 - PolyOffSetPixel[I].Y) * (PolyOffSetPixel[I].X - PolyOffSetPixel[J].X) / (PolyOffSetPixel[I].Y - PolyOffSetPixel[J].Y);
					if (T >= 0.0 & T <= 1.0)
					{
						PolyOverlap[PolyOverlapSize].X = T;
						PolyOverlap[PolyOverlapSize].Y = 1.0;
						PolyOverlapSize = checked(PolyOverlapSize + 1);
					}
				}

				I = checked(I + 1);
			}
			while (I <= 3);
			SortPoints();
			return Area();
		}

		[MethodImpl(MethodImplOptions.NoOptimization | MethodImplOptions.NoInlining)]
		private static bool CreateGrid(ref Bitmap SrcPic, ref double[] xCorner, ref double[] yCorner)
		{
			long I, J;
			var A = new double[4];
			var p = new double[4];
			var q = new double[4];
			I = 0L;
			do
			{
				// Length A and unit direction (p, q) of each corner-to-corner edge I→DJ[I].
				J = DJ[checked((int)I)];
				checked
				{
					A[(int)I] = Math.Sqrt(Math.Pow(xCorner[(int)I] - xCorner[(int)J], 2.0) + Math.Pow(yCorner[(int)I] - yCorner[(int)J], 2.0));
				}

				checked
				{
					p[(int)I] = (xCorner[(int)J] - xCorner[(int)I]) / A[(int)I];
				}

				checked
				{
					q[(int)I] = (yCorner[(int)J] - yCorner[(int)I]) / A[(int)I];
				}

				I = checked(I + 1L);
			}
			while (I <= 3L);
			int SW = SrcPic.Width, SH = SrcPic.Height;
			int Row;
			for (Row = 0; Row <= SW; Row = checked(Row + 1))
			{
				// Row walks across the width: T1 lies the fraction Row/SW along the top edge from
				// corner 0.
				double AL1 = Row / (double)SW * A[0];
				double xT1 = xCorner[0] + AL1 * p[0];
				double yT1 = yCorner[0] + AL1 * q[0];
				// Edge 2 runs from corner 2 to corner 3, so (1 - r)·A[2] from corner 2 is the
				// fraction r measured from corner 3, on the same side as T1.
				double AL2 = (1.0 - Row / (double)SW) * A[2];
				double xT2 = xCorner[2] + AL2 * p[2];
				double yT2 = yCorner[2] + AL2 * q[2];
				// Line through T1 and T2 written as a1·x + b1·y = c1; the T3–T4 line across the
				// other pair of edges is built the same way.
				double a1 = yT2 - yT1;
				double b1 = xT1 - xT2;
				double c1 = a1 * xT1 + b1 * yT1;
				int Col;
				for (Col = 0; Col <= SH; Col = checked(Col + 1))
				{
					double AL3 = (1.0 - Col / (double)SH) * A[3];
					double xT3 = xCorner[3] + AL3 * p[3];
					double yT3 = yCorner[3] + AL3 * q[3];
					double AL4 = Col / (double)SH * A[1];
					double xT4 = xCorner[1] + AL4 * p[1];
					double yT4 = yCorner[1] + AL4 * q[1];
					double a2 = yT4 - yT3;
					double b2 = xT3 - xT4;
					double c2 = a2 * xT3 + b2 * yT3;
					// Grid rows hold SW + 1 points because the loops run to SW and SH inclusive,
					// covering every pixel corner.
					int I0 = checked(Row + Col * (SW + 1));
					// Cramer's rule gives the intersection of the two lines; a NaN result raises
					// an error so the catch can handle it.
					double det = a1 * b2 - a2 * b1;
					try
					{
						PixelGrid[I0].X = (b2 * c1 - b1 * c2) / det;
						PixelGrid[I0].Y = (a1 * c2 - a2 * c1) / det;
						if (double.IsNaN(PixelGrid[I0].X) | double.IsNaN(PixelGrid[I0].Y))
							Information.Err().Raise(1);
					}
					catch (Exception ex)
					{
						ProjectData.SetProjectError(ex);
						// When the lines cannot be intersected, a shared endpoint is used as the
						// grid point; with none, the whole grid fails and CreateGrid returns
						// false.
						if (xT1 == xT3 & yT1 == yT3)
						{
							PixelGrid[I0].X = xT1;
							PixelGrid[I0].Y = yT1;
						}
						else if (xT1 == xT4 & yT1 == yT4)
						{
							PixelGrid[I0].X = xT1;
							PixelGrid[I0].Y = yT1;
						}
						else if (xT2 == xT3 & yT2 == yT3)
						{
							PixelGrid[I0].X = xT2;
							PixelGrid[I0].Y = yT2;
						}
						else if (xT2 == xT4 & yT2 == yT4)
						{
							PixelGrid[I0].X = xT2;
							PixelGrid[I0].Y = yT2;
						}
						else
						{
							ProjectData.ClearProjectError();
							return false;
						}

						ProjectData.ClearProjectError();
					}
				}
			}

			return true;
		}

		public static bool TransformImage(ref Bitmap SrcPic, ref Bitmap DstPic, ref double[] xCorner, ref double[] yCorner, CallBack CallBackFunc, bool SetAlpha = true)
		{
			// CODE structure
			// 1) Parameter check
			// 2) Initialize variables.
			// 3) Create Pixel Grid array over which to iterate to accumulate overlaps
			// 4) Using the corner points calculated, find which pixels in the
			// destination overlap the source image.
			// 5) Calculate overlap and accumulate colors for each pixel
			// 6) Create Destination image with caclulated accumulated pixels in #5

			if (Information.UBound(xCorner, 1) != 3 | Information.UBound(yCorner, 1) != 3)
				return false;
			// Fresh buffers per call; PixelGrid needs one entry per pixel corner.
			PolyOverlap = new Pnt[16];
			PolyPixel = new Pnt[4];
			PolyOffSetPixel = new Pnt[4];
			PixelGrid = new Pnt[checked((SrcPic.Width + 1) * (SrcPic.Height + 1))];
			// Initialize Variables
			Corners[0].X = 0.0;
			Corners[0].Y = 0.0;
			Corners[1].X = 1.0;
			Corners[1].Y = 0.0;
			Corners[2].X = 1.0;
			Corners[2].Y = 1.0;
			Corners[3].X = 0.0;
			Corners[3].Y = 1.0;
			// DJ must be filled before CreateGrid, which reads it.
			DJ[0] = 1;
			DJ[1] = 2;
			DJ[2] = 3;
			DJ[3] = 0;

			// find pixel grid
			if (!CreateGrid(ref SrcPic, ref xCorner, ref yCorner))
				return false;

			// Create Dblrgbquad Image Array
			int OriginX = checked((int)Math.Floor(xCorner[0]));
			int OriginY = checked((int)Math.Floor(yCorner[0]));
			int MaxX = 0, MaxY = 0;
			long I = 1L;
			do
			{
				if (Math.Floor(xCorner[checked((int)I)]) < OriginX) OriginX = checked((int)Math.Floor(xCorner[(int)I]));

				if (Math.Floor(yCorner[checked((int)I)]) < OriginY) OriginY = checked((int)Math.Floor(yCorner[(int)I]));

				I = checked(I + 1L);
			}
			while (I <= 3L);
			I = 0L;
			do
			{
				if (Math.Ceiling(xCorner[checked((int)I)] - OriginX) > MaxX) MaxX = checked((int)Math.Ceiling(xCorner[(int)I] - OriginX));

				if (Math.Ceiling(yCorner[checked((int)I)] - OriginY) > MaxY) MaxY = checked((int)Math.Ceiling(yCorner[(int)I] - OriginY));

				I = checked(I + 1L);
			}
			while (I <= 3L);
			// TempImage spans the quad's integer bounding box with origin (OriginX, OriginY); e.g.
			// corners x from -0.5 to 9.2 give OriginX = -1 and MaxX = 11.
			var TempImage = new DblRGBQuad[MaxX, MaxY];
			int Left, Right, Top, Bottom, DstX;
			for (var P = 0; P <= SrcPic.Width - 1; P = checked(P + 1))
			{
				int Q;
				for (Q = 0; Q <= SrcPic.Height - 1; Q = checked(Q + 1))
				{
					// The pixel's four grid corners in the order PtInConvexQuad and DJ expect.
					PolyPixel[0] = PixelGrid[checked(P + Q * checked(SrcPic.Width + 1))];
					PolyPixel[1] = PixelGrid[checked(P + 1 + Q * checked(SrcPic.Width + 1))];
					PolyPixel[2] = PixelGrid[checked(P + 1 + checked(Q + 1) * checked(SrcPic.Width + 1))];
					PolyPixel[3] = PixelGrid[checked(P + checked(Q + 1) * checked(SrcPic.Width + 1))];
					Left = checked((int)Math.Floor(PolyPixel[0].X));
					Right = checked((int)Math.Ceiling(PolyPixel[0].X));
					Top = checked((int)Math.Floor(PolyPixel[0].Y));
					Bottom = checked((int)Math.Ceiling(PolyPixel[0].Y));
					I = 1L;
					do
					{
						if (PolyPixel[checked((int)I)].X < Left) Left = checked((int)Math.Floor(PolyPixel[(int)I].X));

						if (PolyPixel[checked((int)I)].X > Right) Right = checked((int)Math.Ceiling(PolyPixel[(int)I].X));

						if (PolyPixel[checked((int)I)].Y < Top) Top = checked((int)Math.Floor(PolyPixel[(int)I].Y));

						if (PolyPixel[checked((int)I)].Y > Bottom) Bottom = checked((int)Math.Ceiling(PolyPixel[(int)I].Y));

						I = checked(I + 1L);
					}
					while (I <= 3L);
					int DstY;
					// Every destination pixel in the shape's integer bounding box is tested; those
					// outside TempImage are skipped.
					for (DstX = Left; DstX <= Right - 1; DstX = checked(DstX + 1))
					{
						for (DstY = Top; DstY <= Bottom - 1; DstY = checked(DstY + 1))
						{
							if (DstX - OriginX >= 0 & DstX - OriginX < MaxX)
							{
								if (DstY - OriginY >= 0 & DstY - OriginY < MaxY)
								{
									I = 0L;
									do
									{
										checked
										{
											PolyOffSetPixel[(int)I].X = PolyPixel[(int)I].X - DstX;
										}

										checked
										{
											PolyOffSetPixel[(int)I].Y = PolyPixel[(int)I].Y - DstY;
										}

										I = checked(I + 1L);
									}
									while (I <= 3L);
									double AreaOverlap = PixOverlap();
									// Slivers of at most a billionth of a pixel are ignored.
									if (AreaOverlap > 0.000000001)
									{
										TempImage[DstX - OriginX, DstY - OriginY].R += AreaOverlap * SrcPic.GetPixel(P, Q).R;
										TempImage[DstX - OriginX, DstY - OriginY].G += AreaOverlap * SrcPic.GetPixel(P, Q).G;
										TempImage[DstX - OriginX, DstY - OriginY].B += AreaOverlap * SrcPic.GetPixel(P, Q).B;
										TempImage[DstX - OriginX, DstY - OriginY].A += AreaOverlap;
									}
								}
							}
						}
					}
				}

				// Reports progress after each source column; e.g. with width 200, column 49
				// reports 0.25. A true return cancels and TransformImage returns false.
				if (CallBackFunc is object)
				{
					if (CallBackFunc((P + 1) / (double)SrcPic.Width))
						return false;
				}
			}

			// Writes the accumulated pixels, clipped to DstPic; pixels with A = 0 are left
			// unchanged.
			for (var P = 0; P <= MaxX - 1; P = checked(P + 1))
			{
				if (checked(OriginX + P) < 0)
				{
					// Skips columns left of the bitmap: with OriginX = -3, P jumps to 3 and the
					// first column written is x = 0.
					P = checked(0 - OriginX);
					if (P >= MaxX)
						break;
				}

				if (checked(OriginX + P) >= DstPic.Width)
					break;
				int Q;
				for (Q = 0; Q <= MaxY - 1; Q = checked(Q + 1))
				{
					if (checked(OriginY + Q) < 0)
					{
						Q = checked(0 - OriginY);
						if (Q >= MaxY)
							break;
					}

					if (checked(OriginY + Q) >= DstPic.Height)
						break;
					// Fully covered pixels are written opaque with the area-weighted average
					// color.
					if (TempImage[P, Q].A >= 1.0)
					{
						checked
						{
							DstPic.SetPixel(OriginX + P, OriginY + Q, Color.FromArgb(255, ByteRange(TempImage[P, Q].R / TempImage[P, Q].A), ByteRange(TempImage[P, Q].G / TempImage[P, Q].A), ByteRange(TempImage[P, Q].B / TempImage[P, Q].A)));
						}
					}
					else if (TempImage[P, Q].A > 0.0)
					{
						if (SetAlpha)
						{
							checked
							{
								// Partial coverage becomes alpha; A = 0.25 gives 255 × 0.25 =
								// 63.75, rounded to 64.
								DstPic.SetPixel(OriginX + P, OriginY + Q, Color.FromArgb((int)Math.Round(255.0 * TempImage[P, Q].A), ByteRange(TempImage[P, Q].R / TempImage[P, Q].A), ByteRange(TempImage[P, Q].G / TempImage[P, Q].A), ByteRange(TempImage[P, Q].B / TempImage[P, Q].A)));
							}
						}
						else
						{
							checked
							{
								// The edge pixel goes over what DstPic holds: its alpha is scaled to 0..1 like the
								// coverage A, so the result stays in range, and an opaque destination stays opaque.
								Color Dst = DstPic.GetPixel(OriginX + P, OriginY + Q);
								double Under = (1.0 - TempImage[P, Q].A) * (Dst.A / 255.0), OutA = TempImage[P, Q].A + Under;
								DstPic.SetPixel(OriginX + P, OriginY + Q, Color.FromArgb((int)Math.Round(255.0 * OutA), ByteRange((TempImage[P, Q].R + Under * Dst.R) / OutA), ByteRange((TempImage[P, Q].G + Under * Dst.G) / OutA), ByteRange((TempImage[P, Q].B + Under * Dst.B) / OutA)));
							}
						}
					}
				}
			}

			return true;
		}

		/// <summary>
		/// Shifts the corners so the smallest x and y become 0, sizes a new bitmap to the ceiling
		/// of the largest corner, fills it with BgColor and draws into it; null when the transform
		/// fails or is cancelled. The caller's corner arrays are changed in place.
		/// </summary>
		public static Bitmap CreateTransform(ref Bitmap SrcPic, ref double[] xCorner, ref double[] yCorner, CallBack CallBackFunc, Color BgColor)
		{
			// Each corner array must have exactly four elements, indices 0..3.
			if (Information.UBound(xCorner, 1) != 3 | Information.UBound(yCorner, 1) != 3)
				return null;

			// Find dimensions of destination image
			double xMin = xCorner[0];
			double yMin = yCorner[0];
			int DstWidth = 0, DstHeight = 0;
			long I = 1L;
			do
			{
				if (xCorner[checked((int)I)] < xMin)
					xMin = xCorner[checked((int)I)];
				if (yCorner[checked((int)I)] < yMin)
					yMin = yCorner[checked((int)I)];
				I = checked(I + 1L);
			}
			while (I <= 3L);
			I = 0L;
			do
			{
				// Rounded to a billionth of a pixel, so that float noise (cos 90 degrees is not
				// exactly 0) cannot lift a whole corner past the next integer and add a column.
				checked
				{
					xCorner[(int)I] = Math.Round(xCorner[(int)I] - xMin, 9);
				}

				checked
				{
					yCorner[(int)I] = Math.Round(yCorner[(int)I] - yMin, 9);
				}

				if (Math.Ceiling(xCorner[checked((int)I)]) > DstWidth)
					DstWidth = checked((int)Math.Ceiling(xCorner[(int)I]));
				if (Math.Ceiling(yCorner[checked((int)I)]) > DstHeight)
					DstHeight = checked((int)Math.Ceiling(yCorner[(int)I]));
				I = checked(I + 1L);
			}
			while (I <= 3L);
			var DstPic = new Bitmap(DstWidth, DstHeight);
			// What the image leaves uncovered keeps BgColor, and its edge pixels are blended onto it.
			using (var g = Graphics.FromImage(DstPic))
				g.Clear(BgColor);
			if (!TransformImage(ref SrcPic, ref DstPic, ref xCorner, ref yCorner, CallBackFunc, false))
				return null;
			return DstPic;
		}

		/// <summary>
		/// Rotates the four source corners about the image center by Rotation degrees; with y
		/// pointing down, positive angles turn clockwise on screen. For example, 100 × 50 at 90°
		/// gives a 50 × 100 result.
		/// </summary>
		public static Bitmap Rotate(ref Bitmap SrcPic, ref double Rotation, CallBack CallBackFunc, ref Color BgColor)
		{
			var xCorner = new double[4];
			var yCorner = new double[4];
			double COSV = Math.Cos(Rotation / 180.0 * Math.PI), SinV = Math.Sin(Rotation / 180.0 * Math.PI);
			double XC = SrcPic.Width / 2.0, YC = SrcPic.Height / 2.0;
			xCorner[0] = COSV * -XC - SinV * -YC;
			yCorner[0] = SinV * -XC + COSV * -YC;
			xCorner[1] = COSV * XC - SinV * -YC;
			yCorner[1] = SinV * XC + COSV * -YC;
			xCorner[2] = COSV * XC - SinV * YC;
			yCorner[2] = SinV * XC + COSV * YC;
			xCorner[3] = COSV * -XC - SinV * YC;
			yCorner[3] = SinV * -XC + COSV * YC;
			return CreateTransform(ref SrcPic, ref xCorner, ref yCorner, CallBackFunc, BgColor);
		}

		/// <summary>
		/// Scales width and height independently; xRatio 1.5 on a 100-pixel width gives a 150-pixel
		/// width.
		/// </summary>
		public static Bitmap Stretch(ref Bitmap SrcPic, ref double xRatio, ref double yRatio, CallBack CallBackFunc, ref Color BgColor)
		{
			var xCorner = new double[4];
			var yCorner = new double[4];
			xCorner[0] = 0.0;
			yCorner[0] = 0.0;
			xCorner[1] = SrcPic.Width * xRatio;
			yCorner[1] = 0.0;
			xCorner[2] = SrcPic.Width * xRatio;
			yCorner[2] = SrcPic.Height * yRatio;
			xCorner[3] = 0.0;
			yCorner[3] = SrcPic.Height * yRatio;
			return CreateTransform(ref SrcPic, ref xCorner, ref yCorner, CallBackFunc, BgColor);
		}

		/// <summary>
		/// Moves the top edge right by tan(Angle) × Height and keeps the bottom edge fixed; 45° on
		/// height 100 shifts it by about 100 pixels.
		/// </summary>
		public static Bitmap SkewHorizontal(ref Bitmap SrcPic, ref double Angle, CallBack CallBackFunc, ref Color BgColor)
		{
			var xCorner = new double[4];
			var yCorner = new double[4];
			double DiffX = Math.Tan(Angle / 180.0 * Math.PI);
			xCorner[0] = DiffX * SrcPic.Height;
			yCorner[0] = 0.0;
			xCorner[1] = DiffX * SrcPic.Height + SrcPic.Width;
			yCorner[1] = 0.0;
			xCorner[2] = SrcPic.Width;
			yCorner[2] = SrcPic.Height;
			xCorner[3] = 0.0;
			yCorner[3] = SrcPic.Height;
			return CreateTransform(ref SrcPic, ref xCorner, ref yCorner, CallBackFunc, BgColor);
		}

		/// <summary>
		/// Moves the left edge down by tan(Angle) × Width and keeps the right edge fixed.
		/// </summary>
		public static Bitmap SkewVerticle(ref Bitmap SrcPic, ref double Angle, CallBack CallBackFunc, ref Color BgColor)
		{
			var xCorner = new double[4];
			var yCorner = new double[4];
			double DiffY = Math.Tan(Angle / 180.0 * Math.PI);
			xCorner[0] = 0.0;
			yCorner[0] = DiffY * SrcPic.Width;
			xCorner[1] = SrcPic.Width;
			yCorner[1] = 0.0;
			xCorner[2] = SrcPic.Width;
			yCorner[2] = SrcPic.Height;
			xCorner[3] = 0.0;
			yCorner[3] = DiffY * SrcPic.Width + SrcPic.Height;
			return CreateTransform(ref SrcPic, ref xCorner, ref yCorner, CallBackFunc, BgColor);
		}
	}
	/// <summary>
	/// Receives (column + 1) / Width, a value in (0, 1]; returning true cancels the transform.
	/// </summary>
	public delegate bool CallBack(double PercentDone);
}
