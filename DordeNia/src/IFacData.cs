/*
 * Declares how values reach a chart object's data. SetData writes arrays or lists at an offset,
 * AppendData adds them at the end, single values and two-value tuples are set by index or
 * appended, and state data goes to a FacStateDataTarget. Each bulk call comes in short, float and
 * double forms, each as an array and as a List, so the element type chooses the overload. A
 * FacDataAxis addresses one axis and a FacTupleDataAxes a pair. Every result is a bool marshaled
 * as one byte.
 */
using System.Runtime.InteropServices;
using System.Collections.Generic;	// for Lists

namespace DordeNia {
	#region DrareZo FAC FacData
	public interface IFacData {
		/// <summary>
		/// This overload and the next have the same shape (enum, double, double), so only the enum
		/// type of the first argument chooses between them. A bare literal 0 converts to either
		/// enum type, so SetData(0, 1.0, 2.0) fails to compile as ambiguous; pass a named member
		/// instead.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetData( FacTupleDataAxes eTupleDataAxes, double dX, double dY );
		/// <summary>
		/// Takes a FacDataAxis such as FDA_X (1) with a start and a delta, instead of a tuple's two
		/// coordinates.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetData( FacDataAxis eDataAxis, double dStart, double dDelta );
		/// <summary>
		/// Arrays and lists are passed by ref, so a variable is required and the callee is able to
		/// replace the reference the caller holds. uOffset is a uint and cannot be negative, so an
		/// int offset needs a cast.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetData( FacTupleDataAxes eTupleDataAxes, ref short[] Values, uint uOffset );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetData( FacTupleDataAxes eTupleDataAxes, ref List<short> Values, uint uOffset );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetData( FacTupleDataAxes eTupleDataAxes, ref float[] Values, uint uOffset );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetData( FacTupleDataAxes eTupleDataAxes, ref List<float> Values, uint uOffset );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetData( FacTupleDataAxes eTupleDataAxes, ref double[] Values, uint uOffset );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetData( FacTupleDataAxes eTupleDataAxes, ref List<double> Values, uint uOffset );
		/// <summary>
		/// These are the same six element and container forms, keyed by a single FacDataAxis
		/// instead of a tuple.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetData( FacDataAxis eDataAxis, ref short[] Values, uint uOffset );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetData( FacDataAxis eDataAxis, ref List<short> Values, uint uOffset );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetData( FacDataAxis eDataAxis, ref float[] Values, uint uOffset );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetData( FacDataAxis eDataAxis, ref List<float> Values, uint uOffset );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetData( FacDataAxis eDataAxis, ref double[] Values, uint uOffset );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetData( FacDataAxis eDataAxis, ref List<double> Values, uint uOffset );

		/// <summary>
		/// Append forms take no offset and otherwise match the SetData overloads one to one.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendData( FacTupleDataAxes eTupleDataAxes, ref short[] Values );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendData( FacTupleDataAxes eTupleDataAxes, ref List<short> Values );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendData( FacTupleDataAxes eTupleDataAxes, ref float[] Values );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendData( FacTupleDataAxes eTupleDataAxes, ref List<float> Values );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendData( FacTupleDataAxes eTupleDataAxes, ref double[] Values );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendData( FacTupleDataAxes eTupleDataAxes, ref List<double> Values );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendData( FacDataAxis eDataAxis, ref short[] Values );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendData( FacDataAxis eDataAxis, ref List<short> Values );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendData( FacDataAxis eDataAxis, ref float[] Values );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendData( FacDataAxis eDataAxis, ref List<float> Values );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendData( FacDataAxis eDataAxis, ref double[] Values );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendData( FacDataAxis eDataAxis, ref List<double> Values );

		/// <summary>
		/// State data takes uint or short elements, never float or double.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetStateData( FacStateDataTarget eStateDataTarget, ref uint[] Values, uint uOffset );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetStateData( FacStateDataTarget eStateDataTarget, ref List<uint> Values, uint uOffset );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetStateData( FacStateDataTarget eStateDataTarget, ref short[] Values, uint uOffset );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetStateData( FacStateDataTarget eStateDataTarget, ref List<short> Values, uint uOffset );

		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendStateData( FacStateDataTarget eStateDataTarget, ref uint[] Values );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendStateData( FacStateDataTarget eStateDataTarget, ref List<uint> Values );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendStateData( FacStateDataTarget eStateDataTarget, ref short[] Values );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendStateData( FacStateDataTarget eStateDataTarget, ref List<short> Values );

		/// <summary>
		/// The overload is chosen by the static type of value. A double argument reaches the double
		/// form, a float needs the f suffix or a float variable, and a short needs a short-typed
		/// expression.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendValue( FacDataAxis eDataAxis, short value );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendValue( FacDataAxis eDataAxis, float value );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendValue( FacDataAxis eDataAxis, double value );
		/// <summary>
		/// uIndex is a uint position on the chosen axis, so negative indexes cannot be written.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetValue( FacDataAxis eDataAxis, uint uIndex, short value );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetValue( FacDataAxis eDataAxis, uint uIndex, float value );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetValue( FacDataAxis eDataAxis, uint uIndex, double value );

		/// <summary>
		/// Both tuple values must fit one overload; passing a short and a double resolves to the
		/// double form through implicit widening.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendTuple( FacTupleDataAxes eTupleDataAxes, short value0, short value1 );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendTuple( FacTupleDataAxes eTupleDataAxes, float value0, float value1 );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendTuple( FacTupleDataAxes eTupleDataAxes, double value0, double value1 );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetTuple( FacTupleDataAxes eTupleDataAxes, uint uIndex, short value0, short value1 );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetTuple( FacTupleDataAxes eTupleDataAxes, uint uIndex, float value0, float value1 );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetTuple( FacTupleDataAxes eTupleDataAxes, uint uIndex, double value0, double value1 );

		/// <summary>
		/// State values are short or uint, the same types as the bulk state calls.
		/// </summary>
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendStateValue( FacStateDataTarget eStateDataTarget, short value );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool AppendStateValue( FacStateDataTarget eStateDataTarget, uint value );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetStateValue( FacStateDataTarget eStateDataTarget, uint uIndex, short value );
		[return: MarshalAsAttribute(UnmanagedType.U1)] bool SetStateValue( FacStateDataTarget eStateDataTarget, uint uIndex, uint value );
	}
	#endregion
}
