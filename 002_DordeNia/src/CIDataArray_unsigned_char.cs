namespace DordeNia
{
	public class CIDataArray_unsigned_char : CWrapperHelper, DordeNia.IDataArray_unsigned_char
	{
		/// <summary>
		/// This is a raw native pointer. The wrapper only stores it, so the native object must
		/// outlive this instance, and nothing here frees it.
		/// </summary>
		public unsafe CalteVik.br* Reference;
		
		public unsafe CIDataArray_unsigned_char()
		{
			try
			{
				// Null marks a wrapper with no native object yet. SetIFReference must supply one
				// before any native call.
				this.Reference = null;
			}
			catch
			{
				// If construction fails, the base is disposed before the exception is rethrown, so
				// a half-built wrapper never holds resources.
				this.Dispose(true);
				throw;
			}
		}

		public unsafe CIDataArray_unsigned_char(System.IntPtr Arg)
		{
			try
			{
				// IntPtr.Zero becomes a null Reference here, the same state the parameterless
				// constructor leaves, so callers must handle null either way.
				this.Reference = (CalteVik.br*)Arg.ToPointer();
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		public unsafe CIDataArray_unsigned_char(CalteVik.br* Arg)
		{
			try
			{
				this.Reference = Arg;
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// This replaces the pointer without releasing the old one. Whoever owns the previous
		/// native object must release it.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.br* Arg)
		{
			this.Reference = Arg;
		}


		/// <summary>
		/// Each _Signature method lists the native parameter types of one operation, in call order.
		/// The numeric suffix is the operation's position in the class, starting at 0. Reordering
		/// or renaming entries breaks matching against the native side.
		/// </summary>
		private System.Collections.Generic.List<string> SetEvaluationType0_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::IMeasData::ParameterEvaluation");
			return uext_paramlist;
		}

		/// <summary>
		/// This takes two parameters: the new count first, then a bool flag. Their order must stay
		/// as listed.
		/// </summary>
		private System.Collections.Generic.List<string> SetCount1_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("unsigned int");
			uext_paramlist.Add("bool");
			return uext_paramlist;
		}

		/// <summary>
		/// An empty list means the native operation takes no parameters, not that its signature is
		/// unknown.
		/// </summary>
		private System.Collections.Generic.List<string> GetCount2_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> SetRingbufferMode3_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("bool");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetRingbufferMode4_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> SetRingbufferCapacity5_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("unsigned int");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetRingbufferCapacity6_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The element type here is unsigned char, so values passed through this wrapper must fit
		/// in 0 to 255.
		/// </summary>
		private System.Collections.Generic.List<string> SetValue7_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("unsigned int");
			uext_paramlist.Add("unsigned char");
			return uext_paramlist;
		}

		/// <summary>
		/// The byte array has a single axis setting with no index parameter, unlike the tuple array
		/// below.
		/// </summary>
		private System.Collections.Generic.List<string> SetAxisType8_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::ICoreTypes::AxisType");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetAxisType9_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> SetScaleType10_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::ICoreTypes::ScaleType");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetScaleType11_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The no-data marker has the element type, unsigned char, so it takes one of the 256 byte
		/// values.
		/// </summary>
		private System.Collections.Generic.List<string> SetNotANumberValue12_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("unsigned char");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetNotANumberValue13_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> SetDataStartIndex14_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("unsigned int");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetDataStartIndex15_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}
	}

	/// <summary>
	/// This wraps a native array of float pairs. It mirrors the byte array wrapper except for the
	/// tuple setter and the axis-indexed axis and scale operations.
	/// </summary>
	public class CIDataTupleArray_float : CWrapperHelper, DordeNia.IDataTupleArray_float
	{
		/// <summary>
		/// This holds the same kind of non-owning raw pointer as the byte array wrapper. The
		/// pointee must stay alive while this is used.
		/// </summary>
		public unsafe CalteVik.bs* Reference;
		
		public unsafe CIDataTupleArray_float()
		{
			try
			{
				this.Reference = null;
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		public unsafe CIDataTupleArray_float(System.IntPtr Arg)
		{
			try
			{
				// IntPtr.Zero yields a null Reference.
				this.Reference = (CalteVik.bs*)Arg.ToPointer();
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		public unsafe CIDataTupleArray_float(CalteVik.bs* Arg)
		{
			try
			{
				this.Reference = Arg;
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// This overwrites the stored pointer without releasing the previous object.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.bs* Arg)
		{
			this.Reference = Arg;
		}


		private System.Collections.Generic.List<string> SetEvaluationType0_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::IMeasData::ParameterEvaluation");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> SetCount1_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("unsigned int");
			uext_paramlist.Add("bool");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetCount2_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> SetRingbufferMode3_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("bool");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetRingbufferMode4_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> SetRingbufferCapacity5_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("unsigned int");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetRingbufferCapacity6_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// This takes an index followed by two floats, one call per element pair. For example,
		/// index 3 with 1.5 and 2.0 sets the fourth pair.
		/// </summary>
		private System.Collections.Generic.List<string> SetTuple7_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("unsigned int");
			uext_paramlist.Add("float");
			uext_paramlist.Add("float");
			return uext_paramlist;
		}

		/// <summary>
		/// The leading int selects which axis of the tuple is addressed, before the axis type. The
		/// byte array form has no such selector.
		/// </summary>
		private System.Collections.Generic.List<string> SetAxisType8_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("int");
			uext_paramlist.Add("CalteVik::ICoreTypes::AxisType");
			return uext_paramlist;
		}

		/// <summary>
		/// The getter needs the same int selector so it can return the type for one axis.
		/// </summary>
		private System.Collections.Generic.List<string> GetAxisType9_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("int");
			return uext_paramlist;
		}

		/// <summary>
		/// This takes the same int selector first, then the scale type.
		/// </summary>
		private System.Collections.Generic.List<string> SetScaleType10_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("int");
			uext_paramlist.Add("CalteVik::ICoreTypes::ScaleType");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetScaleType11_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("int");
			return uext_paramlist;
		}

		/// <summary>
		/// The no-data marker is a float here, matching the element type.
		/// </summary>
		private System.Collections.Generic.List<string> SetNotANumberValue12_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("float");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetNotANumberValue13_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> SetDataStartIndex14_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("unsigned int");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetDataStartIndex15_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}
	}

	/// <summary>
	/// This wraps a native interactive range marker with fill, line, border, cross, indent and
	/// hit-id settings.
	/// </summary>
	public class CIHotSpotRange : CWrapperHelper, DordeNia.IHotSpotRange
	{
		/// <summary>
		/// This is a non-owning native pointer. The referenced range marker must outlive this
		/// wrapper.
		/// </summary>
		public unsafe CalteVik.IHotSpotRange* Reference;
		
		public unsafe CIHotSpotRange()
		{
			try
			{
				this.Reference = null;
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		public unsafe CIHotSpotRange(System.IntPtr Arg)
		{
			try
			{
				// IntPtr.Zero yields a null Reference, the same as the default constructor.
				this.Reference = (CalteVik.IHotSpotRange*)Arg.ToPointer();
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		public unsafe CIHotSpotRange(CalteVik.IHotSpotRange* Arg)
		{
			try
			{
				this.Reference = Arg;
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// The previous pointer is dropped without being released.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.IHotSpotRange* Arg)
		{
			this.Reference = Arg;
		}


		/// <summary>
		/// The first two operations take no parameters. They are listed so that the numbering of
		/// the later operations stays aligned.
		/// </summary>
		private System.Collections.Generic.List<string> BaseObject0_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> ContextGroup1_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The style is passed as a native char* string. The caller must keep the buffer valid for
		/// the duration of the call.
		/// </summary>
		private System.Collections.Generic.List<string> SetFillStyle2_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("char*");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetFillStyle3_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> SetLineStyle4_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("char*");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetLineStyle5_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The border factor is a double, unlike the quantity-typed indents further down.
		/// </summary>
		private System.Collections.Generic.List<string> SetBorderFactor6_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("double");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetBorderFactor7_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> SetDrawCross8_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("bool");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetDrawCross9_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> SetCrossNotchFactor10_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("double");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetCrossNotchFactor11_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// There are four indents, each a CQuantity. Setter and getter both list four, so their
		/// order must match on both sides.
		/// </summary>
		private System.Collections.Generic.List<string> SetIndents12_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::CQuantity");
			uext_paramlist.Add("CalteVik::CQuantity");
			uext_paramlist.Add("CalteVik::CQuantity");
			uext_paramlist.Add("CalteVik::CQuantity");
			return uext_paramlist;
		}

		/// <summary>
		/// The getter lists four CQuantity parameters as well, meaning the values come back through
		/// parameters in the same order as the setter takes them.
		/// </summary>
		private System.Collections.Generic.List<string> GetIndents13_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::CQuantity");
			uext_paramlist.Add("CalteVik::CQuantity");
			uext_paramlist.Add("CalteVik::CQuantity");
			uext_paramlist.Add("CalteVik::CQuantity");
			return uext_paramlist;
		}

		/// <summary>
		/// The move direction comes first and selects which direction the outside behaviour applies
		/// to.
		/// </summary>
		private System.Collections.Generic.List<string> SetOutsideBehaviour14_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::ICoreTypes::MoveDirection");
			uext_paramlist.Add("CalteVik::IHotSpotObject::HotSpotOutsideBehaviour");
			return uext_paramlist;
		}

		/// <summary>
		/// The getter takes only the direction and returns the behaviour for it.
		/// </summary>
		private System.Collections.Generic.List<string> GetOutsideBehaviour15_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::ICoreTypes::MoveDirection");
			return uext_paramlist;
		}

		/// <summary>
		/// The hit id is a plain int. This wrapper assigns it no meaning beyond passing it through.
		/// </summary>
		private System.Collections.Generic.List<string> SetHitId16_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("int");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetHitId17_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}
	}

	/// <summary>
	/// This wraps a native interactive line marker with line, background, alignment and hit-id
	/// settings.
	/// </summary>
	public class CIHotSpotLine : CWrapperHelper, DordeNia.IHotSpotLine
	{
		/// <summary>
		/// This is a non-owning native pointer. Its lifetime is managed outside this class.
		/// </summary>
		public unsafe CalteVik.IHotSpotLine* Reference;
		
		public unsafe CIHotSpotLine()
		{
			try
			{
				this.Reference = null;
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		public unsafe CIHotSpotLine(System.IntPtr Arg)
		{
			try
			{
				// IntPtr.Zero yields a null Reference.
				this.Reference = (CalteVik.IHotSpotLine*)Arg.ToPointer();
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		public unsafe CIHotSpotLine(CalteVik.IHotSpotLine* Arg)
		{
			try
			{
				this.Reference = Arg;
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// The previous pointer is replaced without being released.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.IHotSpotLine* Arg)
		{
			this.Reference = Arg;
		}


		private System.Collections.Generic.List<string> BaseObject0_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> ContextGroup1_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The line style is passed as a native char* string.
		/// </summary>
		private System.Collections.Generic.List<string> SetLineStyle2_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("char*");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetLineStyle3_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The background extent is a single CQuantity, not the four-value form used for range
		/// indents.
		/// </summary>
		private System.Collections.Generic.List<string> SetBackgroundExtent4_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::CQuantity");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetBackgroundExtent5_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The background style is also a char* string, passed in the same way as the line style.
		/// </summary>
		private System.Collections.Generic.List<string> SetBackgroundStyle6_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("char*");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetBackgroundStyle7_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The alignment is an enum type nested in the native line marker interface.
		/// </summary>
		private System.Collections.Generic.List<string> SetLineAlignment8_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::IHotSpotLine::HotSpotLineAlignment");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetLineAlignment9_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> SetHitId10_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("int");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetHitId11_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}
	}

}
