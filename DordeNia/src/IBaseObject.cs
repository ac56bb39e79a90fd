using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// IBaseObject holds the template relationship of an item. Properties listed as fixed are
    /// skipped by later UpdateFromTemplate calls, so a value that was set by hand can survive a
    /// change of template. SetFixedProperties and GetFixedProperties both pass a list by ref and
    /// return bool to report whether the transfer succeeded. Their summaries describe the direction
    /// of the copy the other way round from what the names suggest.
    /// </summary>
    [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Style", "CA1200:AvoidUsingCrefTagsWithAFullyQualifiedType", Justification="Only 'see cref' to native interface's methods.")]
    public interface IBaseObject
    {
        #region ALREADY AVAILABLE FROM 'CRtfValueItem'

        /// <summary>
        /// Returns the id of the item set with <link ChartSources_Source__CBaseObject.SetId>CBaseObject::SetId</link>
        /// </summary>
        string GetId();

        /// <summary>
        /// Returns the type of templates without "CBaseObject_" prefix. Default type is 'undefined'.
        /// </summary>
        string GetClass();

        #endregion ALREADY AVAILABLE FROM 'CRtfValueItem'


        #region IBaseObject Members

        /// <summary>
        /// Sets the id of the item that is used as default or prototype definition for this item.
        /// </summary>
        bool SetRefTemplate(string pRefTemplate);

        /// <summary>
        /// Returns the id of the item that is used as default or prototype definition for this item.
        /// </summary>
        string GetRefTemplate();

        /// <summary>
        /// Adds the given property name to the list of properties that are not updated when templates
        /// are updated by other "UpdateFromTemplate" calls.
        /// </summary>
        void AddFixedProperty(string pPropertyName);

        /// <summary>
        /// Removes the given property nam from the list of properties that are not updated when templates
        /// are updated by other "UpdateFromTemplate" calls.
        /// </summary>
        bool RemoveFixedProperty(string pPropertyName);

        /// <summary>
        /// Returns whether the given property is fixed via "AddFixedProperty"/"RemoveFixedProperty".
        /// </summary>
        bool IsFixedProperty(string pPropertyName);

        /// <summary>
        /// Overwrites in the vector given fixed properties with the stored fixed properties.
        /// </summary>
        bool SetFixedProperties(ref List<string> vFixedProperties);

        /// <summary>
        /// Overwrites stored fixed properties with the fixed properties given in the vector.
        /// </summary>
        bool GetFixedProperties(ref List<string> vFixedProperties);

        /// <summary>
        /// Sets the flag for the object that shall be used by its traversable context.
        /// </summary>
        bool SetBaseObjectFlags(BaseObjectFlags eBaseObjectFlags);

        /// <summary>
        /// Returns the flag that is used by its traversable context.
        /// </summary>
        BaseObjectFlags GetBaseObjectFlags();

        /// <summary>
        /// Updates all variables that were not fixed with template values. If bOnlyFixedValues ist set to
        /// true the non-fixed members are reset to default values.
        /// </summary>
        bool UpdateFromTemplate(CSmartPtr_CBaseObject_IBaseObject pTemplate, bool bOnlyFixedValues);

        /// <summary>
        /// Creates a copy of the object with the specified id in the same context group.
        /// </summary>
        bool CloneObject(string cNewId, BaseCloneOptions cloneOptions);
        #endregion
    }
}
