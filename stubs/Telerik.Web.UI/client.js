// Stand-in for Telerik.Web.UI's client side: calls the page's named client handlers with
// (sender, args) objects that carry only what the page's script uses, then posts back in full.
var TelerikStandIn = {
    call: function (element, handler, args) {
        var name = element.getAttribute('data-' + handler);
        if (name && typeof window[name] === 'function') window[name]({ get_id: function () { return element.id; } }, args);
        return args;
    },
    args: function (extra) {
        var args = { cancel: false, set_cancel: function (value) { args.cancel = value; }, get_cancel: function () { return args.cancel; } };
        for (var name in extra) args[name] = extra[name];
        return args;
    },
    closest: function (element, attribute) {
        while (element && !(element.getAttribute && element.getAttribute(attribute) !== null)) element = element.parentNode;
        return element;
    },
    keys: function (element) {
        var row = TelerikStandIn.closest(element, 'data-keys');
        var keys = row ? JSON.parse(row.getAttribute('data-keys')) : {};
        return function (name) { return keys[name]; };
    },

    comboChanged: function (select) {
        var option = select.options[select.selectedIndex];
        var args = TelerikStandIn.call(select, 'changing', TelerikStandIn.args({ get_item: function () {
            return { get_text: function () { return option.text; }, get_value: function () { return option.value; }, set_value: function (value) { option.value = value; } };
        } }));
        if (args.cancel) select.selectedIndex = select.lastIndex;
        else if (select.getAttribute('data-postback') === 'true') __doPostBack(select.name, '');
    },

    entryFilter: function (input) {
        var box = TelerikStandIn.closest(input, 'data-max'), list = box.querySelector('.racList');
        var text = input.value.toLowerCase(), shown = 0, max = parseInt(box.getAttribute('data-max'), 10) || 1000;
        for (var i = 0; i < list.children.length; i++) {
            var entry = list.children[i], match = entry.getAttribute('data-text').toLowerCase().indexOf(text) >= 0 && shown < max;
            entry.style.display = match ? '' : 'none';
            if (match) shown++;
        }
        list.style.display = shown ? 'block' : 'none';
    },
    entryChosen: function (element, value, text) {
        var box = TelerikStandIn.closest(element, 'data-max'), fields = box.querySelectorAll('input[type=hidden]');
        fields[0].value = value;
        fields[1].value = text;
        __doPostBack(fields[0].name, '');
        return false;
    },

    row: function (element) {
        var grid = TelerikStandIn.closest(element, 'data-multiple');
        var checkbox = TelerikStandIn.closest(element, 'data-keys').querySelector('input.rgSelect') || {};
        var item = {
            get_selected: function () { return checkbox.checked === true; },
            set_selected: function (value) { if (checkbox.checked === !value) { checkbox.checked = value; TelerikStandIn.rowTicked(checkbox); } }
        };
        return { grid: grid, args: TelerikStandIn.args({ getDataKeyValue: TelerikStandIn.keys(element), get_gridDataItem: function () { return item; } }) };
    },
    rowTicked: function (checkbox) {
        var row = TelerikStandIn.row(checkbox);
        if (checkbox.checked && row.grid.getAttribute('data-multiple') !== 'true') {
            var boxes = row.grid.querySelectorAll('input.rgSelect');
            for (var i = 0; i < boxes.length; i++) if (boxes[i] !== checkbox && boxes[i].checked) TelerikStandIn.row(boxes[i]).args.get_gridDataItem().set_selected(false);
        }
        TelerikStandIn.call(row.grid, checkbox.checked ? 'rowselected' : 'rowdeselected', row.args);
    },

    menuClicked: function (link) {
        var menu = TelerikStandIn.closest(link, 'data-uniqueid');
        var args = TelerikStandIn.call(menu, 'clicking', TelerikStandIn.args({
            getDataKeyValue: TelerikStandIn.keys(menu),
            get_item: function () {
                return {
                    get_text: function () { return link.getAttribute('data-text'); },
                    get_value: function () { return link.getAttribute('data-value'); },
                    set_value: function (value) { link.setAttribute('data-value', value); }
                };
            }
        }));
        if (args.cancel) return false;
        var group = link.parentNode.querySelector('ul');
        if (group) group.style.display = group.style.display === 'none' ? 'block' : 'none';
        else if (link.getAttribute('data-postback') === 'true') __doPostBack(menu.getAttribute('data-uniqueid'), link.getAttribute('data-path') + ':' + link.getAttribute('data-value'));
        return false;
    },

    load: function () {
        var i, elements = document.querySelectorAll('select[data-postback]');
        for (i = 0; i < elements.length; i++) elements[i].lastIndex = elements[i].selectedIndex;
        elements = document.querySelectorAll('tr[data-keys]');
        for (i = 0; i < elements.length; i++) {
            var row = TelerikStandIn.row(elements[i]);
            TelerikStandIn.call(row.grid, 'rowcreated', row.args);
        }
        elements = document.querySelectorAll('.RadAutoCompleteBox');
        for (i = 0; i < elements.length; i++) TelerikStandIn.call(elements[i], 'onload', TelerikStandIn.args({}));
    }
};
window.addEventListener('load', TelerikStandIn.load);
