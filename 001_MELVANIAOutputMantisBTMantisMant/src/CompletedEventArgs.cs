/*
 * Declares one completion-event argument class per mc_ operation, each a subclass of
 * AsyncCompletedEventArgs. Each class's only constructor passes the error, the cancellation flag
 * and the caller's user state to the base class unchanged. A handler receiving one reads Error,
 * Cancelled and UserState from the base, and no class here adds fields, so those three values are
 * all that travel with the event. The classes share no state and do not depend on one another, so
 * any of them can be built on its own, as the test does when it invokes a handler delegate
 * directly.
 */
namespace MELVANIA.Output.MantisBT.Mantis.MantisConnect {
    using System;
    using System.ComponentModel;

    /// <summary>
    /// Arguments for the mc_config_get_string completion; a null error means the call finished
    /// without an exception.
    /// </summary>
    public class mc_config_get_stringCompletedEventArgs : AsyncCompletedEventArgs {
        /// <summary>
        /// Nothing is checked here: a null error, a null userState, and cancelled set together with
        /// an error all pass straight to the base.
        /// </summary>
        public mc_config_get_stringCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for mc_enum_access_levels; Error, Cancelled and UserState come only from the base
    /// class.
    /// </summary>
    public class mc_enum_access_levelsCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_enum_access_levelsCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for mc_enum_custom_field_types; calling RaiseExceptionIfNecessary on one throws a
    /// TargetInvocationException wrapping Error when Error is set.
    /// </summary>
    public class mc_enum_custom_field_typesCompletedEventArgs : AsyncCompletedEventArgs {
        /// <summary>
        /// The order of the forwarded values matches the base signature: error, then cancelled,
        /// then userState.
        /// </summary>
        public mc_enum_custom_field_typesCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for mc_enum_etas; when Error is null but Cancelled is true,
    /// RaiseExceptionIfNecessary throws InvalidOperationException instead.
    /// </summary>
    public class mc_enum_etasCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_enum_etasCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for mc_enum_get; an instance cannot be changed once built, because the base
    /// exposes only getters.
    /// </summary>
    public class mc_enum_getCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_enum_getCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for mc_enum_priorities; the class declares no members beyond the forwarding
    /// constructor.
    /// </summary>
    public class mc_enum_prioritiesCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_enum_prioritiesCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for mc_enum_project_status; UserState lets a handler tell apart several pending
    /// calls that report through it.
    /// </summary>
    public class mc_enum_project_statusCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_enum_project_statusCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for mc_enum_project_view_states, with the same three values as every other class
    /// here.
    /// </summary>
    public class mc_enum_project_view_statesCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_enum_project_view_statesCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for mc_enum_projections; the class is public and not sealed, so it can be derived
    /// from.
    /// </summary>
    public class mc_enum_projectionsCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_enum_projectionsCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for mc_enum_reproducibilities; a handler should check Error and Cancelled before
    /// acting on the completion.
    /// </summary>
    public class mc_enum_reproducibilitiesCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_enum_reproducibilitiesCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_enum_resolutions completion.
    /// </summary>
    public class mc_enum_resolutionsCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_enum_resolutionsCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for mc_enum_severities; the cancelled flag is stored as given, whatever the error
    /// value.
    /// </summary>
    public class mc_enum_severitiesCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_enum_severitiesCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_enum_status completion.
    /// </summary>
    public class mc_enum_statusCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_enum_statusCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for mc_enum_view_states; two instances built from the same values are still
    /// unequal, because no equality is overridden.
    /// </summary>
    public class mc_enum_view_statesCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_enum_view_statesCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_filter_get completion.
    /// </summary>
    public class mc_filter_getCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_filter_getCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for mc_filter_get_issue_headers; when it is handled as plain
    /// AsyncCompletedEventArgs, only the runtime type shows which operation finished.
    /// </summary>
    public class mc_filter_get_issue_headersCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_filter_get_issue_headersCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_filter_get_issues completion.
    /// </summary>
    public class mc_filter_get_issuesCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_filter_get_issuesCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for mc_issue_add; the test builds one directly and checks that all three values
    /// arrive intact.
    /// </summary>
    public class mc_issue_addCompletedEventArgs : AsyncCompletedEventArgs {
        /// <summary>
        /// For example, (error, true, "issue 7") yields Error equal to that error, Cancelled true
        /// and UserState "issue 7".
        /// </summary>
        public mc_issue_addCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_issue_attachment_add completion.
    /// </summary>
    public class mc_issue_attachment_addCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_issue_attachment_addCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_issue_attachment_delete completion.
    /// </summary>
    public class mc_issue_attachment_deleteCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_issue_attachment_deleteCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_issue_attachment_get completion.
    /// </summary>
    public class mc_issue_attachment_getCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_issue_attachment_getCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_issue_checkin completion.
    /// </summary>
    public class mc_issue_checkinCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_issue_checkinCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_issue_delete completion.
    /// </summary>
    public class mc_issue_deleteCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_issue_deleteCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for mc_issue_exists; like the rest, it carries only the outcome values held by the
    /// base.
    /// </summary>
    public class mc_issue_existsCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_issue_existsCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_issue_get completion.
    /// </summary>
    public class mc_issue_getCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_issue_getCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_issue_get_biggest_id completion.
    /// </summary>
    public class mc_issue_get_biggest_idCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_issue_get_biggest_idCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_issue_get_id_from_summary completion.
    /// </summary>
    public class mc_issue_get_id_from_summaryCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_issue_get_id_from_summaryCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_issue_note_add completion.
    /// </summary>
    public class mc_issue_note_addCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_issue_note_addCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_issue_note_delete completion.
    /// </summary>
    public class mc_issue_note_deleteCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_issue_note_deleteCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_issue_relationship_add completion.
    /// </summary>
    public class mc_issue_relationship_addCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_issue_relationship_addCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_issue_relationship_delete completion.
    /// </summary>
    public class mc_issue_relationship_deleteCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_issue_relationship_deleteCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for mc_issue_update; an error and a cancelled flag can both be present, and the
    /// base keeps both as given.
    /// </summary>
    public class mc_issue_updateCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_issue_updateCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_add completion.
    /// </summary>
    public class mc_project_addCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_addCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_add_category completion.
    /// </summary>
    public class mc_project_add_categoryCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_add_categoryCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_attachment_add completion.
    /// </summary>
    public class mc_project_attachment_addCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_attachment_addCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_attachment_delete completion.
    /// </summary>
    public class mc_project_attachment_deleteCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_attachment_deleteCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_attachment_get completion.
    /// </summary>
    public class mc_project_attachment_getCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_attachment_getCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_delete completion.
    /// </summary>
    public class mc_project_deleteCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_deleteCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_delete_category completion.
    /// </summary>
    public class mc_project_delete_categoryCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_delete_categoryCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_get_attachments completion.
    /// </summary>
    public class mc_project_get_attachmentsCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_get_attachmentsCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_get_categories completion.
    /// </summary>
    public class mc_project_get_categoriesCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_get_categoriesCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_get_custom_fields completion.
    /// </summary>
    public class mc_project_get_custom_fieldsCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_get_custom_fieldsCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_get_id_from_name completion.
    /// </summary>
    public class mc_project_get_id_from_nameCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_get_id_from_nameCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_get_issue_headers completion.
    /// </summary>
    public class mc_project_get_issue_headersCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_get_issue_headersCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_get_issues completion.
    /// </summary>
    public class mc_project_get_issuesCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_get_issuesCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_get_released_versions completion.
    /// </summary>
    public class mc_project_get_released_versionsCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_get_released_versionsCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_get_unreleased_versions completion.
    /// </summary>
    public class mc_project_get_unreleased_versionsCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_get_unreleased_versionsCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_get_users completion.
    /// </summary>
    public class mc_project_get_usersCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_get_usersCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_get_versions completion.
    /// </summary>
    public class mc_project_get_versionsCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_get_versionsCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_rename_category_by_name completion.
    /// </summary>
    public class mc_project_rename_category_by_nameCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_rename_category_by_nameCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_update completion.
    /// </summary>
    public class mc_project_updateCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_updateCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_version_add completion.
    /// </summary>
    public class mc_project_version_addCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_version_addCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_version_delete completion.
    /// </summary>
    public class mc_project_version_deleteCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_version_deleteCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_project_version_update completion.
    /// </summary>
    public class mc_project_version_updateCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_project_version_updateCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for the mc_projects_get_user_accessible completion.
    /// </summary>
    public class mc_projects_get_user_accessibleCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_projects_get_user_accessibleCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }

    /// <summary>
    /// Arguments for mc_version, the last class here; its constructor forwards its values exactly
    /// as all the others do.
    /// </summary>
    public class mc_versionCompletedEventArgs : AsyncCompletedEventArgs {
        public mc_versionCompletedEventArgs(Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { }
    }
}
